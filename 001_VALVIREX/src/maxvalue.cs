/*
 * Tracks the largest sort-adjusted value of eight saving quantities across several units. reset
 * sets all maxima to 0, and each Check_ call raises a maximum wherever the unit's value is larger.
 * A caller therefore resets first and then checks every unit in turn.
 */
using System;
using System.Windows.Forms;
using System.Drawing.Drawing2D;
using System.Data.OleDb;
using System.Security.Cryptography;

namespace VALVIREX {
	public class maxvalue : IDisposable {
		public double PowerCost;
		public double Cost;
		public double Energy;
		public double Power;
		public double Cost_After;
		public double PowerCost_After;
		public double Energy_After;
		public double Power_After;

		public maxvalue() {
			reset();
		}

        protected virtual void Dispose(bool disposing)
        {
        }

		public void reset() {
			PowerCost = 0.00;
			Cost = 0.00;
			Energy = 0.00;
			Power = 0.00;
			Cost_After = 0.00;
			PowerCost_After = 0.00;
			Energy_After = 0.00;
			Power_After = 0.00;
		}
		/// <summary>
		/// Compares the GetValueWithSort-adjusted *_Value of each quantity, not its raw Result.
		/// </summary>
		public void Check_SavingValue(Saving Unit) {
			// Because the maxima start at 0, negative values never register: if every unit gives
			// -5 for PowerCost, the maximum stays 0. Each *_Value method is called twice whenever
			// its value is larger.
			if (PowerCost < Unit.PowerCost_Value()) PowerCost = Unit.PowerCost_Value();
			if (Cost < Unit.Cost_Value()) Cost = Unit.Cost_Value();		
			if (Energy < Unit.Energy_Value()) Energy = Unit.Energy_Value();
			if (Power < Unit.Power_Value()) Power = Unit.Power_Value();
			if (Cost_After < Unit.Cost_After_Value()) Cost_After = Unit.Cost_After_Value();
			if (PowerCost_After < Unit.PowerCost_After_Value()) PowerCost_After = Unit.PowerCost_After_Value();
			if (Energy_After < Unit.Energy_After_Value()) Energy_After = Unit.Energy_After_Value();
			if (Power_After < Unit.Power_After_Value()) Power_After = Unit.Power_After_Value();

		}
		/// <summary>
		/// Only the four cost maxima are updated here, each from its own CostValue; Energy, Power
		/// and their after values stay unchanged.
		/// </summary>
		public void Check_CostValue(CostValue Unit_Cost, CostValue Unit_Cost_After,CostValue Unit_PowerCost, CostValue Unit_PowerCost_After) {
			if (PowerCost < Unit_PowerCost.PowerCost_Value()) PowerCost = Unit_PowerCost.PowerCost_Value();
			if (Cost < Unit_Cost.Cost_Value()) Cost = Unit_Cost.Cost_Value();	
			if (Cost_After < Unit_Cost_After.Cost_After_Value()) Cost_After = Unit_Cost_After.Cost_After_Value();
			if (PowerCost_After < Unit_PowerCost_After.PowerCost_After_Value()) PowerCost_After = Unit_PowerCost_After.PowerCost_After_Value();
		}

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }
	}
}
