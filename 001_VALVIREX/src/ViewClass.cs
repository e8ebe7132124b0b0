/*
 * Bundles the display settings for eight views, with one SubViewClass each, all created in the
 * constructor. After construction, the only setting that differs between the views is Header's
 * standard font size of 16.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.Drawing.Drawing2D;
using System.Data.OleDb;
using System.Security.Cryptography;   

namespace VALVIREX {
	public class ViewClass : IDisposable {
		public SubViewClass  Header;
		public SubViewClass	 Saving;
		public SubViewClass  Investment;
		public SubViewClass  BeforeAfter;		// Before after time view of savings and investment
		public SubViewClass  BeforeAfterCost;
		public SubViewClass	 BeforeAfterCat;
		public SubViewClass  Property;			// Property results
		public SubViewClass  PropertyCat;		// Property results without before / after

        protected virtual void Dispose(bool disposing)
        {
            // Each view is checked for null before disposal, so an object whose constructor
            // stopped partway can still be disposed.
            if (disposing)
            {
                if (Header != null)
                {
                    Header.Dispose();
                }
                if (Saving != null)
                {
                    Saving.Dispose();
                }
                if (Investment != null)
                {
                    Investment.Dispose();
                }
                if (BeforeAfter != null)
                {
                    BeforeAfter.Dispose();
                }
                if (Property != null)
                {
                    Property.Dispose();
                }
                if (BeforeAfterCat != null)
                {
                    BeforeAfterCat.Dispose();
                }
                if (PropertyCat != null)
                {
                    PropertyCat.Dispose();
                }
            }
        }

		public ViewClass() {
			// Every view starts with the SubViewClass defaults: Standard and AutoScale on,
			// ScaleMax 1 and both grid steps 0.1.
			Header = new SubViewClass();
			Saving = new SubViewClass();
			Investment = new SubViewClass();
			BeforeAfter = new SubViewClass();
			Property = new SubViewClass();
			// This changes only Stdfont; Header.font keeps its default size until SetStandard
			// copies Stdfont into it, after which Header's font is 16.
			Header.Stdfont.Size = 16;
			BeforeAfterCat = new SubViewClass();
			PropertyCat = new SubViewClass();
			BeforeAfterCost = new SubViewClass();
		}

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }
	}
}
