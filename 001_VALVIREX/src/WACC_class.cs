/*
 * Computes a weighted average cost of capital from equity and debt amounts, their cost rates in
 * percent and a tax rate applied to debt; ResultRent gives the same figure in percent.
 */
using System;
using System.Runtime.InteropServices;

namespace VALVIREX
{

	public class WACC_class : IDisposable
	{
		public double Capital_Equity;

		public double Capital_Dept;

		public double CostOf_Equity;

		public double CostOf_Dept;

		public double Taxes;

		public WACC_class()
		{
			Capital_Equity = 0d;
			CostOf_Equity = 10d;
			CostOf_Dept = 6d;
			Taxes = 30d;
		}

		private void ReleaseMembers()
		{
		}

		public double Result()
		{
			double result;
			if (Module1.abs(Capital_Equity + Capital_Dept) > 0.001)
			{
				// For example, equity 60 and debt 40 with the default rates give 0.6×0.10 +
				// 0.4×0.06×0.7 = 0.0768.
				result = Capital_Equity / (Capital_Equity + Capital_Dept) * CostOf_Equity / 100.0 + Capital_Dept / (Capital_Equity + Capital_Dept) * CostOf_Dept / 100.0 * (1.0 - Taxes / 100.0);
			}
			else
			{
				// Total capital within 0.001 of zero yields -100, which ResultRent turns into
				// -10,000.
				result = -100.0;
			}
			return result;
		}

		public double ResultRent()
		{
			// Turns the fraction from Result into percent, e.g. 0.0768 into 7.68.
			return Result() * 100.0;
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
