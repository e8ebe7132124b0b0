/*
 * Keeps one saving item as paired quantities: a cost with an energy amount, and a power cost with
 * a power amount, each held once as is and once for the after state. Entering one member of a pair
 * usually recomputes the other from Price or PowerPrice and refreshes the texts, and InputType or
 * PowerInputType records which side was entered. The *_Value methods give
 * maxvalue.Check_SavingValue sort-adjusted figures, which requires SetSp to have set each member's
 * SP first. ClearResult, ClearText, Set_Text, Reset and Copy act on all eight members together.
 */
using System;
using System.Windows.Forms;
using System.Drawing.Drawing2D;
using System.Data.OleDb;
using System.Security.Cryptography;

namespace VALVIREX {
	public class Saving : IDisposable {
		public Special_Multiplicator_class SP;
		public int Index;
		public int PowerIndex;
		/// <summary>
		/// Set to 0 by the cost setters and to 1 by the energy setters, for before and after alike,
		/// so it reflects the last direct call; the FromText setters leave it unchanged.
		/// </summary>
		public int InputType;
		public int PowerInputType;						// 0 = in Euro, 1= in kWh
		/// <summary>
		/// Price turns energy into cost by multiplication (2000 × 0.25 = 500) and cost into energy
		/// by division; PowerPrice does the same for the power pair.
		/// </summary>
		public double Price;
		public double PowerPrice;
		public CostValue PowerCost;
		public CostValue Cost;
		public EnergyValue Energy;
		public EnergyValue Power;
		public CostValue Cost_After;
		public CostValue PowerCost_After;
		public EnergyValue Energy_After;
		public EnergyValue Power_After;

		//-----------------------------------------------------------------------------------------------
		public Saving() {
			Cost = new CostValue();
			// Cost members get IndexMode 2 like the amounts in LCC_Class; the EnergyValue members
			// keep their defaults.
			Cost.IndexMode = 2;
			Energy = new EnergyValue();
			Cost_After = new CostValue();
			Cost_After.IndexMode = 2;
			Energy_After = new EnergyValue();

			PowerCost = new CostValue();
			PowerCost.IndexMode = 2;
			Power = new EnergyValue();
			PowerCost_After = new CostValue();
			PowerCost_After.IndexMode = 2;
			Power_After = new EnergyValue();
		}

		//-----------------------------------------------------------------------------------------------
        protected virtual void Dispose(bool disposing)
        {
            // Releases all eight owned value objects; with disposing false nothing is released.
            if (disposing)
            {
                if (Cost != null)
                {
                    Cost.Dispose();
                }
                if (Energy != null)
                {
                    Energy.Dispose();
                }
                if (Cost_After != null)
                {
                    Cost_After.Dispose();
                }
                if (Energy_After != null)
                {
                    Energy_After.Dispose();
                }
                if (PowerCost != null)
                {
                    PowerCost.Dispose();
                }
                if (Power != null)
                {
                    Power.Dispose();
                }
                if (PowerCost_After != null)
                {
                    PowerCost_After.Dispose();
                }
                if (Power_After != null)
                {
                    Power_After.Dispose();
                }
            }
        }

		//-----------------------------------------------------------------------------------------------
		public void SetSp(Special_Multiplicator_class SP_) {
			SP = SP_;
			// SP is written into each member's field directly rather than through a SetSp method,
			// so every *_Value call reads its sort index from this one object.
			Cost.SP = SP;
			Energy.SP = SP;
			Cost_After.SP = SP;
			Energy_After.SP = SP;
			PowerCost.SP = SP;
			Power.SP = SP;
			PowerCost_After.SP = SP;
			Power_After.SP = SP;
		}

		//-----------------------------------------------------------------------------------------------
		public void Reset() {
			// Price, PowerPrice and both input types are not touched, so a reset item keeps its
			// conversion prices.
			Cost.Reset();
			Energy.Reset();
			PowerCost.Reset();
			Power.Reset();
			Index=0;
			PowerIndex = 0;
			Cost_After.Reset();
			Energy_After.Reset();
			PowerCost_After.Reset();
			Power_After.Reset();
			Index=0;
			PowerIndex = 0;
		}
		//-----------------------------------------------------------------------------------------------
		public void Set_CostValueFromText(string inputText) {
			Cost.SetValueFromText(inputText);
			// The divisor is Price passed through Module1.Max_ together with 1e-10 rather than
			// Price itself. Only Energy.Text is refreshed here, and InputType is not changed.
			Energy.Result = Cost.Result / Module1.Max_(Price,1e-10);
			Energy.Text = Energy.GetText();
		}				
		//-----------------------------------------------------------------------------------------------
		public double PowerCost_Value() {
			double Result;
			// GetValueWithSort gets the raw result, this quantity's sort index and SP. The other seven *_Value
			// methods follow the same pattern with their own index.
			Result = Module1.GetValueWithSort(PowerCost.Result,PowerCost.SP.Sort_Powercost_Index,SP);
			return Result;
		}
		//-----------------------------------------------------------------------------------------------
		public double Cost_Value() {
			double Result;
			Result = Module1.GetValueWithSort(Cost.Result,Cost.SP.Sort_Savingcost_Index,SP);
			return Result;
		}
		//-----------------------------------------------------------------------------------------------
		public double Energy_Value() {
			double Result;
			Result = Module1.GetValueWithSort(Energy.Result,Energy.SP.Sort_Energy_Index,SP);
			return Result;
		}
		//-----------------------------------------------------------------------------------------------
		public double Power_Value() {
			double Result;
			Result = Module1.GetValueWithSort(Power.Result,Power.SP.Sort_Power_Index,SP);
			return Result;
		}

		//-----------------------------------------------------------------------------------------------
		public double Cost_After_Value() {
			double Result;
			// Before and after amounts of one quantity use the same sort index, so both are
			// adjusted alike.
			Result = Module1.GetValueWithSort(Cost_After.Result,Cost_After.SP.Sort_Savingcost_Index,SP);
			return Result;
		}

		//-----------------------------------------------------------------------------------------------
		public double PowerCost_After_Value() {
			double Result;
			Result = Module1.GetValueWithSort(PowerCost_After.Result,PowerCost_After.SP.Sort_Powercost_Index,SP);
			return Result;
		}

		//-----------------------------------------------------------------------------------------------
		public double Energy_After_Value() {
			double Result;
			Result = Module1.GetValueWithSort(Energy_After.Result,Energy_After.SP.Sort_Energy_Index,SP);
			return Result;
		}

		//-----------------------------------------------------------------------------------------------
		public double Power_After_Value() {
			double Result;
			Result = Module1.GetValueWithSort(Power_After.Result,Power_After.SP.Sort_Power_Index,SP);
			return Result;
		}
		//-----------------------------------------------------------------------------------------------
		public void Set_CostValue(double invalue) {
			// Marks cost as the entered side, derives energy from it, and refreshes both texts so
			// they match the new results.
			InputType = 0;
			Cost.Result = invalue;
			Energy.Result = Cost.Result / Module1.Max_(Price,1e-10);
			Cost.Text = Cost.GetText();
			Energy.Text = Energy.GetText();
		}
		//-----------------------------------------------------------------------------------------------
		public void Set_CostBlank() {
			// Recomputes Energy from the current Cost.Result without changing it or InputType, for
			// example after Price has changed.
			Energy.Result = Cost.Result / Module1.Max_(Price,1e-10);
			Cost.Text = Cost.GetText();
			Energy.Text = Energy.GetText();
		}
		//-----------------------------------------------------------------------------------------------
		public void Set_EnergyValueFromText(string inputText) {
			// Only Cost.Text is refreshed here, and InputType stays as it was.
			Energy.SetValueFromText(inputText);
			Cost.Result = Energy.Result * Price;
			Cost.Text = Cost.GetText();
		}

		//-----------------------------------------------------------------------------------------------
		public void Set_EnergyValue(double invalue) {
			InputType = 1;
			Energy.Result = invalue;
			Cost.Result = Energy.Result * Price;
			Cost.Text = Cost.GetText();
			Energy.Text = Energy.GetText();
		}
		//-----------------------------------------------------------------------------------------------
		public void Set_EnergyBlank() {
			// Counterpart of Set_CostBlank: rebuilds Cost from the current Energy.Result times
			// Price, so Energy 2000 with a new Price of 0.3 gives Cost 600.
			Cost.Result = Energy.Result * Price;
			Cost.Text = Cost.GetText();
			Energy.Text = Energy.GetText();
		}

		//-----------------------------------------------------------------------------------------------
		public void Set_PowerCostValueFromText(string inputText) {
			// Unlike Set_PowerCostValue, this text path converts PowerCost into Power through
			// PowerPrice, and it sets PowerInputType only after the conversion.
			PowerCost.SetValueFromText(inputText);
			Power.Result = PowerCost.Result / Module1.Max_(PowerPrice,1e-10);
			Power.Text = Power.GetText();
			PowerInputType = 0;
		}
		
		//-----------------------------------------------------------------------------------------------
		public void Set_PowerCostValue(double invalue) {
			PowerInputType = 0;
			PowerCost.Result = invalue;
			// Power is set to 0 here rather than derived through PowerPrice, so after this call
			// the power pair no longer follows the price.
			Power.Result = 0;
			PowerCost.Text = PowerCost.GetText();
			Power.Text = Power.GetText();
		}
		
		//-----------------------------------------------------------------------------------------------
		public void Set_PowerValueFromText(string inputText) {
			Power.SetValueFromText(inputText);
			PowerCost.Result = Power.Result * PowerPrice;
			PowerCost.Text = PowerCost.GetText();
			PowerInputType = 1;
		}
				
		//-----------------------------------------------------------------------------------------------
		public void Set_PowerValue(double invalue) {
			PowerInputType = 1;
			Power.Result = invalue;
			// PowerCost is zeroed rather than computed as Power × PowerPrice, unlike
			// Set_PowerValueFromText.
			PowerCost.Result = 0;
			PowerCost.Text = PowerCost.GetText();
			Power.Text = Power.GetText();
		}

		//-----------------------------------------------------------------------------------------------
		public void Set_AfterCostValueFromText(string inputText) {
			Cost_After.SetValueFromText(inputText);
			// Same conversion as Set_CostValueFromText, applied to the after pair with the same
			// Price.
			Energy_After.Result = Cost_After.Result / Module1.Max_(Price,1e-10);
			Energy_After.Text = Energy_After.GetText();
		}				
		//-----------------------------------------------------------------------------------------------
		public void Set_Cost_AfterValue(double invalue) {
			// InputType is shared with the before setters, so this call overwrites the choice made
			// by Set_CostValue.
			InputType = 0;
			Cost_After.Result = invalue;
			Energy_After.Result = Cost_After.Result / Module1.Max_(Price,1e-10);
			Cost_After.Text = Cost_After.GetText();
			Energy_After.Text = Energy_After.GetText();
		}
		//-----------------------------------------------------------------------------------------------
		public void Set_AfterEnergyValueFromText(string inputText) {
			Energy_After.SetValueFromText(inputText);
			Cost_After.Result = Energy_After.Result * Price;
			Cost_After.Text = Cost_After.GetText();
		}
	
		//-----------------------------------------------------------------------------------------------
		public void Set_Energy_AfterValue(double invalue) {
			InputType = 1;
			Energy_After.Result = invalue;
			Cost_After.Result = Energy_After.Result * Price;
			Cost_After.Text = Cost_After.GetText();
			Energy_After.Text = Energy_After.GetText();
		}		

		//-----------------------------------------------------------------------------------------------
		public void Set_AfterPowerValueFromText(string inputText) {
			Power_After.SetValueFromText(inputText);
			// PowerInputType is shared with the before power setters, so whichever setter runs
			// last decides its value.
			PowerCost_After.Result =Power_After.Result * PowerPrice;
			PowerCost_After.Text = PowerCost_After.GetText();
			PowerInputType = 1;
		}
		
		//-----------------------------------------------------------------------------------------------
		public void Set_Power_AfterValue(double invalue) {
			PowerInputType = 1;
			Power_After.Result = invalue;
			// As in Set_PowerValue, the derived cost is zeroed instead of converted.
			PowerCost_After.Result = 0;
			PowerCost_After.Text = PowerCost_After.GetText();
			Power_After.Text = Power_After.GetText();
		}

		//-----------------------------------------------------------------------------------------------
		public void Set_AfterPowerCostValueFromText(string inputText) {
			PowerCost_After.SetValueFromText(inputText);
			// Mirrors Set_PowerCostValueFromText for the after state: Power_After is
			// PowerCost_After divided by PowerPrice passed through Module1.Max_.
			Power_After.Result = PowerCost_After.Result / Module1.Max_(PowerPrice,1e-10);
			Power_After.Text = Power_After.GetText();
			PowerInputType = 0;
		}
		//-----------------------------------------------------------------------------------------------
		public void Set_PowerCost_AfterValue(double invalue) {
			PowerInputType = 0;
			PowerCost_After.Result = invalue;
			// As in Set_PowerCostValue, the derived power is zeroed.
			Power_After.Result = 0;
			PowerCost_After.Text = PowerCost_After.GetText();
			Power_After.Text = Power_After.GetText();
		}
		//-----------------------------------------------------------------------------------------------
		public void ClearResult() {
			// Clears the results of all eight members; ClearText below clears their texts, and the
			// two run independently.
			Cost.ClearResult();
			Energy.ClearResult();
			Cost_After.ClearResult();
			Energy_After.ClearResult();
			PowerCost.ClearResult();
			Power.ClearResult();
			PowerCost_After.ClearResult();
			Power_After.ClearResult();
		}
		//-----------------------------------------------------------------------------------------------
		public void ClearText() {
			Cost.ClearText();
			Energy.ClearText();
			Cost_After.ClearText();
			Energy_After.ClearText();
			PowerCost.ClearText();
			Power.ClearText();
			PowerCost_After.ClearText();
			Power_After.ClearText();
		}
		//-----------------------------------------------------------------------------------------------
		public void Set_Text() {
			Cost.Set_Text();
			Cost_After.Set_Text();
			Energy.Set_Text();
			Energy_After.Set_Text();
			PowerCost.Set_Text();
			PowerCost_After.Set_Text();
			Power.Set_Text();
			Power_After.Set_Text();
		}
		//-----------------------------------------------------------------------------------------------
		public void Copy(Saving FromSaving) {
			// Prices and the eight members are copied, the members through SetFrom into this
			// object's own instances; SP, Index, PowerIndex and both input types keep this
			// object's values.
			Price = FromSaving.Price;
			PowerPrice = FromSaving.PowerPrice;
			Cost.SetFrom(FromSaving.Cost);
			Energy.SetFrom(FromSaving.Energy);
			Cost_After.SetFrom(FromSaving.Cost_After);
			Energy_After.SetFrom(FromSaving.Energy_After);

			PowerCost.SetFrom(FromSaving.PowerCost);
			Power.SetFrom(FromSaving.Power);
			PowerCost_After.SetFrom(FromSaving.PowerCost_After);
			Power_After.SetFrom(FromSaving.Power_After);
		}

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }
	}
}
