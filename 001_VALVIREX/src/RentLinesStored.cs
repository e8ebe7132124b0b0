/*
 * Stores a set of 251 rent lines and their last points, along with a shared font, style, plot
 * maxima and an Equations object. Each OneRentLine brings its own 1000 points, and construction
 * allocates all 251 lines up front. CopyOF fills this instance's existing objects from another
 * instance rather than replacing them.
 */
using System;
using System.Runtime.InteropServices;

namespace VALVIREX
{

	public class RentLinesStored : IDisposable
	{
		public FontClass Font;

		public int Style;

		public int No;

		public bool DemandRent;

		public double MaxX;

		public double MaxY;

		public int NoOfRentLines;

		public bool Show_LabelCorrection;

		public Equations EQU;

		public Point[] LastPoint;

		public OneRentLine[] Line;

		public RentLinesStored()
		{
			Font = new FontClass();
			EQU = new Equations();
			LastPoint = new Point[251];
			Line = new OneRentLine[251];
			int num = 0;
			do
			{
				Line[num] = new OneRentLine();
				LastPoint[num] = new Point();
				num = checked(num + 1);
			}
			while (num <= 250);
			DemandRent = true;
		}

		private void ReleaseMembers()
		{
			int num = 0;
			OneRentLine oneRentLine;
			Point point;
			Equations equations = EQU;
			if (equations != null)
			{
				equations.Dispose();
			}
			do
			{
				oneRentLine = Line[num];
				if (oneRentLine != null)
				{
					oneRentLine.Dispose();
				}
				point = LastPoint[num];
				if (point != null)
				{
					point.Dispose();
				}
				num = checked(num + 1);
			}
			while (num <= 250);
			LastPoint = null;
			Line = null;
		}

		/// <summary>
		/// Both instances need their arrays in place. EQU is not copied, and all 251 slots are
		/// copied whatever the value of NoOfRentLines.
		/// </summary>
		public void CopyOF(RentLinesStored Source)
		{
			Font.CopyOF(Source.Font);
			Style = Source.Style;
			No = Source.No;
			DemandRent = Source.DemandRent;
			MaxX = Source.MaxX;
			MaxY = Source.MaxY;
			NoOfRentLines = Source.NoOfRentLines;
			Show_LabelCorrection = Source.Show_LabelCorrection;
			int num = 0;
			do
			{
				Line[num].CopyOF(Source.Line[num]);
				LastPoint[num].CopyOF(Source.LastPoint[num]);
				num = checked(num + 1);
			}
			while (num <= 250);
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
