/*
 * Capitalizes a yearly cash flow Total as a growing perpetuity by dividing it by the spread
 * between the owned WACC_class rate in percent and GrowingCoef. The WACC_class instance is created
 * here and disposed with this object, so its inputs must be filled in before Result is read.
 */
using System;
using System.Runtime.InteropServices;

namespace VALVIREX
{

	public class CashFlow_class : IDisposable
	{
		public double Total;

		public double Costs;

		public double Investments;

		public double Finace;

		public double Value;

		public double CapitalCost;

		public double GrowingCoef;

		public WACC_class WACC;

		public CashFlow_class()
		{
			WACC = new WACC_class();
			Total = 0.0;
			Costs = 0.0;
			Investments = 0.0;
			Finace = 0.0;
			Value = 0.0;
			CapitalCost = 0.0;
			GrowingCoef = 2.75;
		}

		private void ReleaseMembers()
		{
			WACC_class wACC_class = WACC;
			if (wACC_class != null)
			{
				wACC_class.Dispose();
			}
		}

		public double Result()
		{
			double result;
			// The divisor is ResultRent minus GrowingCoef (default 2.75), both percents; e.g. 5 - 3 = 2
			// turns Total 1000 into 1000/2×100 = 50,000.
			double num = WACC.ResultRent() - GrowingCoef;
			// When Module1.abs of the spread is not above 1E-09, 9999 is returned in place of a
			// division.
			if (Module1.abs(num) > 1E-09)
			{
				result = Total / num * 100.0;
			}
			else
			{
				result = 9999.0;
			}
			return result;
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
