/*
 * Values an operating net income in three ways. Dividend_Yield_Method treats it as a growing
 * perpetuity at the required return, Net_Capitalization_Method applies a plain multiple, and
 * Cash_Flow_Method takes a discounted sum over years taken from SP. SP is not created by the
 * constructor, so it must be assigned before Cash_Flow_Method is called. The owned WACC_class is
 * disposed with this object.
 */
using System;
using System.Runtime.InteropServices;

namespace VALVIREX
{

	public class Finance_class : IDisposable
	{
		public Special_Multiplicator_class SP;

		public int Method;

		public double Operating_Net;

		public double Required_rate_of_return;

		public double Operating_Net_GrowingCoef;

		public double Net_Capitalization_Factor;

		public WACC_class WACC;

		public Finance_class()
		{
			WACC = new WACC_class();
			Method = 3;
			Operating_Net = 0.0;
			Required_rate_of_return = 6.0;
			Operating_Net_GrowingCoef = 2.0;
			Net_Capitalization_Factor = 1.0;
		}

		private void ReleaseMembers()
		{
			WACC_class wACC_class = WACC;
			if (wACC_class != null)
			{
				wACC_class.Dispose();
			}
		}

		public double Dividend_Yield_Method()
		{
			double result;
			// Percent rates become a fraction. With the defaults, (6 - 2) / 100 = 0.04, so an
			// Operating_Net of 1000 yields 25,000; a spread within 1E-25 of zero returns 9999.
			double num = (Required_rate_of_return - Operating_Net_GrowingCoef) / 100.0;
			if (Module1.abs(num) > 1E-25)
			{
				result = Operating_Net / num;
			}
			else
			{
				result = 9999.0;
			}
			return result;
		}

		public double Net_Capitalization_Method()
		{
			return Operating_Net * Net_Capitalization_Factor;
		}

		public double Cash_Flow_Method()
		{
			int year;
			double result;
			double factor = 1.0 + SP.Calc_Rent / 100.0;
			result = 0.0;
			year = 1;
			// Years run from 1 through SP.Calc_Time; a Calc_Time below 1 leaves the result at 0.
			while (year <= SP.Calc_Time)
			{
				// The operating net and its Module1.OperatingNetGrowth term are discounted together by
				// factor to the power of the year.
				result += (Operating_Net + Module1.OperatingNetGrowth(Operating_Net, SP.Calc_Rent, Operating_Net_GrowingCoef)) / Module1.pow(factor, year);
				year = checked(year + 1);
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
