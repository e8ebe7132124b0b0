using System;
using System.Windows.Forms;
using System.Drawing.Drawing2D;
using System.Data.OleDb;
using System.Security.Cryptography;   

namespace VALVIREX {
	/// <summary>
	/// Display settings for one view: font with its standard, position, and vertical scale.
	/// </summary>
	public class SubViewClass : IDisposable {
		public bool Standard;
		public FontClass font;
		public FontClass Stdfont;

		public double X;
		public double Y;
		public bool AutoScale; // if true, plot is automatically scaled in height
		public bool ShowEnergy; // in cost view: show energy instead of price
		public bool ClearNotEnabled; // If false, not enabled signals are not deleted/cleared.
		public double ScaleMax; // scales are only active if autoscale = false
		public double ScaleGrid1; // fine grid
		public double ScaleGrid2; // coarse grid

		/// <summary>
		/// Defaults are autoscaling with ScaleMax 1 and both grids at 0.1. That gives ten grid
		/// steps once AutoScale is turned off.
		/// </summary>
		public SubViewClass() {
			font = new FontClass();
			Stdfont = new FontClass();
			X=0;
			Y=0;
			Standard = true;
			AutoScale = true;
			ScaleMax = 1.0;
			ScaleGrid1 = 0.1;
			ScaleGrid2 = 0.1;
			ShowEnergy = false;
			ClearNotEnabled = true;
		}

        protected virtual void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (font != null)
                {
                    font.Dispose();
                }
                if (Stdfont != null)
                {
                    Stdfont.Dispose();
                }
            }
        }

		/// <summary>
		/// Restores font and position from Stdfont. Scale settings and view flags are kept.
		/// </summary>
		public void SetStandard() {
			font.Set(Stdfont);
			X=0;
			Y=0;
			Standard=true;
		}
		/// <summary>
		/// Copies Stdfont as well, so a later SetStandard restores the source's standard font.
		/// </summary>
		public void CopyOf(SubViewClass Source) {
			font.CopyOF(Source.font);
			Stdfont.CopyOF(Source.Stdfont);
			Standard = Source.Standard;
			X = Source.X;
			Y = Source.Y;
			ClearNotEnabled = Source.ClearNotEnabled;
			ShowEnergy = Source.ShowEnergy;
			AutoScale = Source.AutoScale;
			ScaleMax = Source.ScaleMax;
			ScaleGrid1 = Source.ScaleGrid1;
			ScaleGrid2 = Source.ScaleGrid2;
		}

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }
	}
}
