/*
 * Groups the result figures of a calculation: three plain numbers for yield, cash flow and net
 * capitalization, and five CostValue amounts. Four of those amounts share the SP object passed to
 * SetSp, and Set_Text refreshes the display text of the same four. Reset clears only two amounts.
 * Copy takes every field from another instance, sharing its SP reference rather than duplicating
 * it.
 */
using System;
using System.Windows.Forms;
using System.Drawing.Drawing2D;
using System.Data.OleDb;
using System.Security.Cryptography;

namespace VALVIREX {
	public class ResultClass : IDisposable {
		public Special_Multiplicator_class SP;
		public double Dividend_Yield = 0;	// Rental-Yield (net Cashflow/ net Captalization) before taxes
		public double Cashflow = 0;		// net Cashflow after taxes
		public double Net_Capitalization = 0; // net capitalization / net capitalization (net debt interest)

		public CostValue Profit;
		public CostValue NowValue_Saving;
		public CostValue Rent_Increase;

		//Measure
		public CostValue Rent_Measure;
		public CostValue Rent_Acc;

		//-----------------------------------------------------------------
		public ResultClass () {
			Profit = new CostValue();
			NowValue_Saving = new CostValue();
			Rent_Measure = new CostValue();
			Rent_Acc = new CostValue();
			Rent_Increase = new CostValue();
			// These four amounts get IndexMode 0, while LCC_Class and Saving use 2 for theirs;
			// Rent_Increase keeps the CostValue default.
			Profit.IndexMode = 0;
			NowValue_Saving.IndexMode = 0;
			Rent_Measure.IndexMode = 0;
			Rent_Acc.IndexMode = 0;

		}

        //-----------------------------------------------------------------
        protected virtual void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (Profit != null)
                {
                    Profit.Dispose();
                }
                if (Rent_Increase != null)
                {
                    Rent_Increase.Dispose();
                }
                if (NowValue_Saving != null)
                {
                    NowValue_Saving.Dispose();
                }
                if (Rent_Measure != null)
                {
                    Rent_Measure.Dispose();
                }
                if (Rent_Acc != null)
                {
                    Rent_Acc.Dispose();
                }
            }
        }

		//-----------------------------------------------------------------
		public void SetSp(Special_Multiplicator_class SP_) {
			SP = SP_;
			Profit.SetSp(SP);
			NowValue_Saving.SetSp(SP);
			Rent_Measure.SetSp(SP);
			Rent_Acc.SetSp(SP);
		}
		//-----------------------------------------------------------------
		public void Reset() {
			// Only Profit and NowValue_Saving are reset; the rent amounts and the three doubles
			// keep their values until Copy or a direct assignment changes them.
			Profit.Reset();
			NowValue_Saving.Reset();
		}
		//-----------------------------------------------------------------
		public void Set_Text() {
			Profit.Set_Text();
			NowValue_Saving.Set_Text();
			Rent_Measure.Set_Text();
			Rent_Acc.Set_Text();
		}
		//-----------------------------------------------------------------
		public void Copy(ResultClass FromResult) {

			SP = FromResult.SP;
			Dividend_Yield = FromResult.Dividend_Yield;
			Cashflow = FromResult.Cashflow;
			Net_Capitalization = FromResult.Net_Capitalization;
			// Amounts are copied into this object's own CostValue instances through SetFrom, so
			// the two results keep separate objects.
			Profit.SetFrom(FromResult.Profit);
			NowValue_Saving.SetFrom(FromResult.NowValue_Saving);
			Rent_Increase.SetFrom(FromResult.Rent_Increase);

			Rent_Measure.SetFrom(FromResult.Rent_Measure);
			Rent_Acc.SetFrom(FromResult.Rent_Acc);
			
		}

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }
	}
}
