/*
 * Holds the display settings for one correction curve: on/off flags, which labels to write, a
 * font, line style, point marker style and an x/y shift. Reset gives the defaults, Set copies
 * every setting from another instance and Equal compares every setting. All three therefore have
 * to name the same fields; a field added to only one of them would be lost on copy or ignored in
 * comparison. The owned FontClass is created once, reused by Reset and Set, and released by
 * Dispose.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.Drawing.Drawing2D;
using System.Data.OleDb;
using System.Runtime.InteropServices;
using System.Security.Cryptography;   
 
namespace VALVIREX {
	public class CorrectionType : IDisposable {
		public bool Activated;
		public bool Enabled;

		public bool WriteName;
		public bool WriteNo;
		public bool WriteRent;
		/// <summary>
		/// Colours are held as int values rather than Color objects, so Reset, Set and Equal handle
		/// them as plain numbers.
		/// </summary>
		public int FontColor;
		public FontClass Font;

		public int LineType;
		public int LineColor;
		public double LineWidth;

		public int PointType;
		public double PointSize;
		public int PointColor;
		public double PointLineWidth;
		public int PointLineColor;
		public double dX;						//Verschiebung der Profil-ist / Majorkurve
		public double dY;						//Verschiebung in y-Richtung

		/// <summary>
		/// Font must exist before Reset runs, because Reset calls Font.Reset; swapping these two
		/// lines would throw a NullReferenceException.
		/// </summary>
		public CorrectionType() {
			Font = new FontClass();
			Reset();
		}

		//-------------------------------------------------------------------------------------
        protected virtual void Dispose(bool disposing)
        {
            // Only the owned FontClass is released, and only when called with true; with false
            // nothing happens.
            if (disposing)
            {
                if (Font != null)
                {
                    Font.Dispose();
                }
            }
        }

		//-------------------------------------------------------------------------------------
		// Reset
		public void Reset() {
			Activated = false;
			Enabled = true;
			WriteName = true;
			WriteNo = false;
			WriteRent = false;
			FontColor = -16777216;
			Font.Reset();
			LineType = 0;
			LineColor = -16777216;
			LineWidth = 1;
			PointType = 0;
			PointSize = 10;
			PointColor = -65536;
			PointLineWidth = 1;
			PointLineColor = -16777216;
			dX = 0;
			dY = 0;
		}

		//-------------------------------------------------------------------------------------
		// Set
		public void Set(CorrectionType From) {
			Activated = From.Activated;
			Enabled = From.Enabled;
			WriteName = From.WriteName;
			WriteNo = From.WriteNo;
			WriteRent = From.WriteRent;
			FontColor = From.FontColor;
			// The Font reference itself is kept; its contents are taken from From.Font through
			// FontClass.Set.
			Font.Set(From.Font);
			LineType = From.LineType;
			LineColor = From.LineColor;
			LineWidth = From.LineWidth;
			PointType = From.PointType;
			PointSize = From.PointSize;
			PointColor = From.PointColor;
			PointLineWidth = From.PointLineWidth;
			PointLineColor = From.PointLineColor;
			dX = From.dX;
			dY = From.dY;
		}

		//-------------------------------------------------------------------------------------
		// Equal: true if all settings match
        [return: MarshalAs(UnmanagedType.U1)]
        public bool Equal(CorrectionType From)
        {
            // The bool return is marshalled as a single byte for interop callers. Every field is
            // checked without an early return, and doubles are compared exactly, so 1.0 and
            // 1.0000001 count as different.
            bool result = true;
            if (Activated != From.Activated)
            {
                result = false;
            }
            if (Enabled != From.Enabled)
            {
                result = false;
            }
            if (WriteName != From.WriteName)
            {
                result = false;
            }
            if (WriteNo != From.WriteNo)
            {
                result = false;
            }
            if (WriteRent != From.WriteRent)
            {
                result = false;
            }
            if (FontColor != From.FontColor)
            {
                result = false;
            }
            // Font equality is decided by FontClass.Equal, so whatever that method compares
            // becomes part of this result.
            if (!Font.Equal(From.Font))
            {
                result = false;
            }
            if (LineType != From.LineType)
            {
                result = false;
            }
            if (LineColor != From.LineColor)
            {
                result = false;
            }
            if (LineWidth != From.LineWidth)
            {
                result = false;
            }
            if (PointType != From.PointType)
            {
                result = false;
            }
            if (PointSize != From.PointSize)
            {
                result = false;
            }
            if (PointColor != From.PointColor)
            {
                result = false;
            }
            if (PointLineWidth != From.PointLineWidth)
            {
                result = false;
            }
            if (PointLineColor != From.PointLineColor)
            {
                result = false;
            }
            if (dX != From.dX)
            {
                result = false;
            }
            if (dY != From.dY)
            {
                result = false;
            }
            return result;
        }

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }
    }
}
