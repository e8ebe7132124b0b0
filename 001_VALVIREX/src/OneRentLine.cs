/*
 * Describes one rent line for drawing: its number, rent value, color, width, visibility flags and
 * label offset, plus a fixed table of 1000 Point objects in Part.
 */
using System;
using System.Runtime.InteropServices;

namespace VALVIREX
{

	public class OneRentLine : IDisposable
	{
		public int No;

		public int Width;

		public bool Enable;

		public bool Demand;

		public bool DrawText;

		public int Color;

		public double Rent;

		public double Label_dX;

		public double Label_dY;

		public Point[] Part;

		public OneRentLine()
		{
			Part = new Point[1000];
			int num = 0;
			do
			{
				Part[num] = new Point();
				num = checked(num + 1);
			}
			while (num <= 999);
			Reset();
		}

		private void ReleaseMembers()
		{
			int num = 0;
			Point point;
			do
			{
				point = Part[num];
				if (point != null)
				{
					point.Dispose();
				}
				num = checked(num + 1);
			}
			while (num <= 999);
			Part = null;
		}

		/// <summary>
		/// Restores the display defaults and zeroes the rent and the label offset; the Part points
		/// are left untouched.
		/// </summary>
		public void Reset()
		{
			Enable = true;
			Demand = false;
			Color = -4144960;
			Width = 1;
			DrawText = true;
			No = 0;
			Rent = 0.0;
			Label_dX = 0.0;
			Label_dY = 0.0;
		}

		/// <summary>
		/// Copies only the scalar settings from Source; Part is not copied, so each line keeps its
		/// own points.
		/// </summary>
		public void CopyOF(OneRentLine Source)
		{
			Enable = Source.Enable;
			Demand = Source.Demand;
			Color = Source.Color;
			Width = Source.Width;
			DrawText = Source.DrawText;
			No = Source.No;
			Rent = Source.Rent;
			Label_dX = Source.Label_dX;
			Label_dY = Source.Label_dY;
		}

		protected virtual void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
		{
			if (!disposing)
			{
				return;
			}
			ReleaseMembers();

		}

		public void Dispose()
		{
			Dispose(true);
			GC.SuppressFinalize(this);
		}

	}
}
