/*
 * Holds a standard correction Std and two parallel tables of 1001 CorrectionType entries: a
 * working Correction table and a Correction_Temp copy. SetTemp loads the copy from the current
 * state, with slot 0 taking Std, and SetStd or SetStd_Safe write it back, so slot 0 of Correction
 * is never copied either way. Reset clears Std and Correction but leaves Correction_Temp to
 * Reset_Temp.
 */
using System;
using System.Runtime.InteropServices;

namespace VALVIREX
{

	public class CurveType : IDisposable
	{
		public CorrectionType[] Correction;
		public CorrectionType[] Correction_Temp;

		public CorrectionType Std;

		public CurveType()
		{
			Std = new CorrectionType();
			Correction = new CorrectionType[1001];
			Correction_Temp = new CorrectionType[1001];
			int num = 0;
			do
			{
				Correction[num] = new CorrectionType();
				Correction_Temp[num] = new CorrectionType();
				num = checked(num + 1);
			}
			while (num <= 1000);
			Reset();
		}

		private void ReleaseMembers()
		{
			int num = 0;
			CorrectionType correctionType = Std;
			if (correctionType != null)
			{
				correctionType.Dispose();
			}
			do
			{
				correctionType = Correction[num];
				if (correctionType != null)
				{
					correctionType.Dispose();
				}
				correctionType = Correction_Temp[num];
				if (correctionType != null)
				{
					correctionType.Dispose();
				}
				num = checked(num + 1);
			}
			while (num <= 1000);
			// After this the tables are null, so Reset and the Set methods can no longer run on
			// the object.
			Correction = null;
			Correction_Temp = null;
		}

		public void Reset()
		{
			Std.Reset();
			int num = 0;
			do
			{
				Correction[num].Reset();
				num = checked(num + 1);
			}
			while (num <= 1000);
		}

		public void Reset_Temp()
		{
			int num = 0;
			do
			{
				Correction_Temp[num].Reset();
				num = checked(num + 1);
			}
			while (num <= 1000);
		}

		public void SetTemp()
		{
			Correction_Temp[0].Set(Std);
			int num = 1;
			do
			{
				Correction_Temp[num].Set(Correction[num]);
				num = checked(num + 1);
			}
			while (num <= 1000);
		}

		public void SetStd()
		{
			Std.Set(Correction_Temp[0]);
			int num = 1;
			do
			{
				Correction[num].Set(Correction_Temp[num]);
				num = checked(num + 1);
			}
			while (num <= 1000);
		}

		public void SetStd_Safe()
		{
			Std.Set(Correction_Temp[0]);
			int num = 1;
			do
			{
				// Std already holds Correction_Temp[0] here, so only entries that differ from the
				// new standard are copied and flagged Activated; matching entries keep their old
				// Correction values.
				if (!Std.Equal(Correction_Temp[num]))
				{
					Correction[num].Set(Correction_Temp[num]);
					Correction[num].Activated = true;
				}
				num = checked(num + 1);
			}
			while (num <= 1000);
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
