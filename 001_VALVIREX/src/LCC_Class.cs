/*
 * Computes the life-cycle cost of an investment as present values over a calculation period taken
 * from the shared SP object. The cost is split into energy and water savings, maintenance,
 * reinvestments and residual value, plus their total. SetSp must be called before Set, because Set
 * reads SP.Calc_Time and SP.Calc_Rent and the constructor leaves SP null. Set clears and fills the
 * five results but refreshes only Total's text, while Set_Text refreshes all five. AddResult sums
 * another object's results into this one, and SetFrom and Copy take values from another instance.
 */
using System;
using System.Windows.Forms;
using System.Drawing.Drawing2D;
using System.Data.OleDb;
using System.Security.Cryptography;

namespace VALVIREX {
	public class LCC_Class : IDisposable {
		public Special_Multiplicator_class SP;
		public CostValue EnergyWater;
		public CostValue Maintenance;
		public CostValue Reinvestment;
		public CostValue Restvalue;
		public CostValue Total;

        //--------------------------------------------------------
        public double MaintenancePart;

		/// <summary>
		/// MaintenancePart starts at 0, so Maintenance stays 0 in Set until a share is assigned;
		/// Set multiplies it by Investment and the present-value factor.
		/// </summary>
		public LCC_Class () {
			EnergyWater = new CostValue();
			Maintenance = new CostValue();
			Reinvestment = new CostValue();
			Restvalue = new CostValue();
			Total = new CostValue();
            MaintenancePart = 0;

			EnergyWater.IndexMode=2;
			Maintenance.IndexMode=2;
			Reinvestment.IndexMode=2;
			Restvalue.IndexMode=2;
			Total.IndexMode=2;
		}

        //--------------------------------------------------------
        protected virtual void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (EnergyWater != null)
                {
                    EnergyWater.Dispose();
                }
                if (Maintenance != null)
                {
                    Maintenance.Dispose();
                }
                if (Reinvestment != null)
                {
                    Reinvestment.Dispose();
                }
                if (Restvalue != null)
                {
                    Restvalue.Dispose();
                }
                if (Total != null)
                {
                    Total.Dispose();
                }
            }
        }

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }
        //--------------------------------------------------------
        public void SetSp(Special_Multiplicator_class SP_) {
			// All five values receive the same SP reference, so later changes to that object apply
			// to each of them.
			SP = SP_;
			EnergyWater.SetSp(SP);
			Maintenance.SetSp(SP);
			Reinvestment.SetSp(SP); 
			Restvalue.SetSp(SP);
			Total.SetSp(SP);
		}

        //--------------------------------------------------------
        public void Reset() {
			EnergyWater.Result = 0;
			Maintenance.Result = 0;
			Reinvestment.Result = 0;
			Restvalue.Result = 0;
			Total.Result = 0;
		}
        


        //--------------------------------------------------------
        public void AddResult(LCC_Class From) {
			// Only Result values are summed; their texts are not refreshed here.
			EnergyWater.Result = EnergyWater.Result + From.EnergyWater.Result;
			Maintenance.Result = Maintenance.Result + From.Maintenance.Result;
			Reinvestment.Result= Reinvestment.Result + From.Reinvestment.Result;
			Restvalue.Result =  Restvalue.Result + From.Restvalue.Result;
			Total.Result = Total.Result + From.Total.Result;
		}
        
        //--------------------------------------------------------
        public void Set_Text() {
			Reinvestment.Set_Text();
			Restvalue.Set_Text();
			EnergyWater.Set_Text();
			Maintenance.Set_Text();
			Total.Set_Text();
		}
        
        //--------------------------------------------------------
        public void SetFrom(LCC_Class Source) {
			Reinvestment.SetFrom(Source.Reinvestment);
			Restvalue.SetFrom(Source.Restvalue);
			EnergyWater.SetFrom(Source.EnergyWater);
			Maintenance.SetFrom(Source.Maintenance);
			Total.SetFrom(Source.Total);
		}
        
        //--------------------------------------------------------
        public void Set(double Investment,double Saving,double LifeTime,double Water,double PriceIncrease) {
			if ((LifeTime>0.001) && (SP.Calc_Time>0.001)) {
				// The reinvestment loop below adds onto Reinvestment.Result, so this reset keeps
				// an earlier run's sum from being carried over.
				Reset();
				double CalcTime = SP.Calc_Time;
				int Index = 0;
				Equations Calc = new Equations();

			double Ti=0;
				double Temp;
				double nowfac = Calc.NowFactor(SP.Calc_Rent,SP.Calc_Time);
				double nowfac2 = Calc.NowFactor_I(SP.Calc_Rent,SP.Calc_Time,PriceIncrease);

				// When both times match, there is no reinvestment and no residual value. Example
				// with Calc_Time 30 and LifeTime 12: reinvestments are discounted at years 12 and
				// 24, and CalcTime ends at 6. The residual share is then (12-6)/12 = 0.5 of
				// Investment, discounted over 24 + 6 = 30 to the end of the period.
				if (Math.Abs(SP.Calc_Time-LifeTime)>1e-10) {			//unterscheiden sich
					Index = 1;			// alle mind einmal zu berechnen
					if (CalcTime>LifeTime) {		// die NowValues sind zu berechnen
						// Each pass books one reinvestment of the full Investment at the end of
						// the next lifetime, discounted by NowValue_One, and removes one lifetime
						// from the remaining period.
						while (CalcTime>=LifeTime) {
							Temp = Calc.NowValue_One(Investment,SP.Calc_Rent,Index*LifeTime);
							Reinvestment.Result = Reinvestment.Result + Temp;
							Index = Index + 1;
							CalcTime = CalcTime - LifeTime;
						}
					}					
					// Index is one ahead after the loop; decrementing gives the number of booked
					// reinvestments, which positions the residual's discounting. With Calc_Time 10
					// and LifeTime 15 the loop is skipped, Index becomes 0, and the residual is
					// (15-10)/15, a third of Investment, discounted over 10 years.
					Index = Index - 1;
					// With an exact multiple, e.g. Calc_Time 24 and LifeTime 12, the loop runs
					// twice and leaves CalcTime 0 and Index 2. A reinvestment is then booked at
					// year 24 and the residual is the full Investment discounted over 24 years, so
					// the two cancel in Total.
					if (CalcTime<LifeTime) {	// Restwert ist zu bilden 
						Ti= Index * LifeTime;
						Temp = Calc.NowValue_One(1,SP.Calc_Rent,Ti + CalcTime);
						Restvalue.Result = (LifeTime- CalcTime) / LifeTime * Investment * Temp;
					}
				}
				// Savings and water use the factor that includes PriceIncrease; maintenance uses
				// the plain factor.
				EnergyWater.Result = nowfac2 * (Saving + Water);
				Maintenance.Result = nowfac * Investment * MaintenancePart; 

				// Savings and residual value lower the cost and the rest raise it: Investment
				// 1000, EnergyWater 300, Reinvestment 200, Maintenance 50 and Restvalue 100 give
				// 1000 - 300 + 200 + 50 - 100 = 850.
				Total.Result = Investment - EnergyWater.Result + Reinvestment.Result + Maintenance.Result - Restvalue.Result;
				string s = Total.SP.Sort_Investment;
				int MessIndex = Total.IndexMode;
				Total.Set_Text();
			}				
			else {
				// A lifetime or calculation period of 0.001 or less yields zeros instead of
				// running the loop and the division by LifeTime.
				Reinvestment.Result = 0;
				Restvalue.Result = 0;
				EnergyWater.Result = 0;
				Maintenance.Result = 0;
				Total.Result = 0;
			}
		}
        
        //--------------------------------------------------------
        //--------------------------------------------------------
        //--------------------------------------------------------
        public unsafe void Read(void* SavingFile) {
			
        }
        //--------------------------------------------------------
        public unsafe void Save(void* SavingFile) {
			
        }
        //--------------------------------------------------------
        public void Copy(LCC_Class FromLCC) {
			// Unlike SetFrom, Copy also shares the source's SP reference and takes its
			// MaintenancePart.
			SP = FromLCC.SP;
			EnergyWater.SetFrom(FromLCC.EnergyWater);
			Maintenance.SetFrom(FromLCC.Maintenance);
			Reinvestment.SetFrom(FromLCC.Reinvestment);
			Restvalue.SetFrom(FromLCC.Restvalue);
			Total.SetFrom(FromLCC.Total);
			MaintenancePart = FromLCC.MaintenancePart;

		}

    }
}
