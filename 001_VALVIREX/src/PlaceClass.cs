/*
 * Holds a placed element's activation flags, size and position. Reset, run by the constructor,
 * turns both flags off, sets width and height to 1 and moves the element to 0,0; Font is not
 * created here.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.Drawing.Drawing2D;
using System.Data.OleDb;
using System.Security.Cryptography;   

namespace VALVIREX {
	public class PlaceClass : IDisposable {
		public bool Activated;
		public bool Enabled;
		public double Height;
		public double Width;
		public double X;
		public double Y;
		public FontClass Font;

		public PlaceClass() {
			Reset();
		}

        protected virtual void Dispose(bool disposing)
        {
        }
		
		public void Reset()	{
			Activated = false;
			Enabled = false;
			Height = 1;
			Width = 1;
			X=0;
			Y=0;
		}		

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }
	}
}
