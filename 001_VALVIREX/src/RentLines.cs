/*
 * Keeps a set of up to 251 rent lines (indexes 0 to 250) and builds each as a cumulative polyline
 * over a project's enabled measures. SetRentLines walks the measures in order for every line from
 * 0 to NoOfRentLines: x grows by each measure's total saving times a NowFactor taken at the line's
 * rent less a price-increase correction, and y grows by the saving itself. The walk stops once the
 * MaxX or MaxY limit is reached. CorrRent computes the same correction for the whole project. The
 * constructor must allocate both arrays before Reset fills them, and Dispose nulls the arrays, so
 * the object cannot be used after disposal.
 */
using System;

namespace VALVIREX
{
	public class RentLines : IDisposable
	{
		
		/// <summary>
		/// Allocates every slot from 0 to 250 so that Reset, the copy methods and SetRentLines can
		/// index any line without null checks.
		/// </summary>
		public RentLines()
		{
			this.Font = new FontClass();
			this.EQU = new Equations();
			this.LastPoint = new Point[251];
			this.Line = new OneRentLine[251];
			int num = 0;
			while (num <= 250)
			{
				this.Line[num] = new OneRentLine();
				this.LastPoint[num] = new Point();
				num++;
			}
			// Must run after the loop above, because Reset writes into every Line and LastPoint
			// element.
			this.Reset();
		}

		/// <summary>
		/// Members are released only when disposing is true; a call with false releases nothing.
		/// </summary>
		protected virtual void Dispose(bool disposing)
		{
			if (disposing)
			{
				this.DisposeMembers();
			}
		}

		/// <summary>
		/// Weights each category's price increase by that category's share of the absolute cost
		/// savings of enabled measures, indexed from 1. Example: heat 300 and el -100 give a total
		/// of 400 and weights 0.75 and 0.25; with increases 2 and 4 the result is 1.5 + 1.0 = 2.5.
		/// </summary>
		public double CorrRent(Project_class P)
		{
			int noMeasures = P.NoMeasures;
			double heat = 0.0;
			double el = 0.0;
			double aux = 0.0;
			double water = 0.0;
			double cool = 0.0;
			for (int i = 1; i <= noMeasures; i++)
			{
				if (P.Enabled[i])
				{
					heat += P.Saving_Heat[i].Cost.Result;
					el += P.Saving_El[i].Cost.Result + P.Saving_El_Int[i].Cost.Result;
					aux += P.Saving_Aux_Cost[i].Result;
					// Water and cooling savings count only when their flags are set, so otherwise
					// they stay zero and add no weight.
					if (P.WaterEnabled)
					{
						water += P.Saving_Water[i].Cost.Result;
					}
					if (P.CoolEnabled)
					{
						cool += P.Saving_Cool[i].Cost.Result;
					}
				}
			}
			double result;
			double total = Module1.abs(heat);
			total += Module1.abs(el);
			total += Module1.abs(aux);
			total += Module1.abs(water);
			total += Module1.abs(cool);
			// The threshold avoids dividing by zero when every saving is zero or nearly so.
			if (total > 1E-20)
			{
				double heatPart = Module1.abs(heat) / total * P.HeatPriceIncrease;
				double elPart = Module1.abs(el) / total * P.ElPriceIncrease;
				double coolPart = Module1.abs(cool) / total * P.CoolPriceIncrease;
				double waterPart = Module1.abs(water) / total * P.WaterPriceIncrease;
				double auxPart = Module1.abs(aux) / total * P.CostPriceIncrease;
				result = heatPart + elPart + coolPart + waterPart + auxPart;
			}
			else
			{
				// Falls back to a plain average of the increases; heat, electricity and aux always
				// count, giving 3, and cooling and water add one each when enabled. Example:
				// increases 2, 4 and 3 with neither enabled give 9 / 3 = 3.
				double count = 3.0;
				double heatIncrease = P.HeatPriceIncrease;
				double elIncrease = P.ElPriceIncrease;
				double coolIncrease = 0.0;
				double waterIncrease = 0.0;
				if (P.CoolEnabled)
				{
					coolIncrease = P.CoolPriceIncrease;
					count += 1.0;
				}
				if (P.WaterEnabled)
				{
					waterIncrease = P.WaterPriceIncrease;
					count += 1.0;
				}
				double auxIncrease = P.CostPriceIncrease;
				result = (heatIncrease + elIncrease + coolIncrease + waterIncrease + auxIncrease) / count;
			}
			return result;
		}

		/// <summary>
		/// Copies only DemandRent, the font and the two arrays; Style, No, MaxX, MaxY,
		/// NoOfRentLines and Show_LabelCorrection are left unchanged.
		/// </summary>
		public void CopyOF(RentLines Source)
		{
			this.DemandRent = Source.DemandRent;
			this.Font.CopyOF(Source.Font);
			int num = 0;
			while (num <= 250)
			{
				this.Line[num].CopyOF(Source.Line[num]);
				this.LastPoint[num].CopyOF(Source.LastPoint[num]);
				num++;
			}
		}

		/// <summary>
		/// The argument receives this object's values, despite its name.
		/// </summary>
		public void Export(RentLinesStored Source)
		{
			Source.Style = this.Style;
			Source.No = this.No;
			Source.DemandRent = this.DemandRent;
			Source.MaxX = this.MaxX;
			Source.MaxY = this.MaxY;
			Source.NoOfRentLines = this.NoOfRentLines;
			Source.Show_LabelCorrection = this.Show_LabelCorrection;
			Source.Font.CopyOF(this.Font);
			int num = 0;
			while (num <= 250)
			{
				Source.Line[num].CopyOF(this.Line[num]);
				Source.LastPoint[num].CopyOF(this.LastPoint[num]);
				num++;
			}
		}

		public void Import(RentLinesStored Source)
		{
			this.Style = Source.Style;
			this.No = Source.No;
			this.DemandRent = Source.DemandRent;
			this.MaxX = Source.MaxX;
			this.MaxY = Source.MaxY;
			this.NoOfRentLines = Source.NoOfRentLines;
			this.Show_LabelCorrection = Source.Show_LabelCorrection;
			this.Font.CopyOF(Source.Font);
			int num = 0;
			while (num <= 250)
			{
				this.Line[num].CopyOF(Source.Line[num]);
				this.LastPoint[num].CopyOF(Source.LastPoint[num]);
				num++;
			}
		}

		public void Reset()
		{
			int num = 0;
			while (num <= 250)
			{
				this.Line[num].Reset();
				this.LastPoint[num].X = 0.0;
				this.LastPoint[num].Y = 0.0;
				num++;
			}
			this.Font.Reset();
			this.Style = 0;
			this.No = 0;
			this.NoOfRentLines = 8;
			this.Line[1].Rent = 0.0;
			this.Line[2].Rent = 1.0;
			this.Line[3].Rent = 2.0;
			this.Line[4].Rent = 3.0;
			this.Line[5].Rent = 4.0;
			this.Line[6].Rent = 5.0;
			this.Line[7].Rent = 10.0;
			this.Line[8].Rent = 20.0;
			this.Show_LabelCorrection = false;
			this.DemandRent = true;
		}

		public bool SetRentLines(Project_class P)
		{
			// The limits pass through GetValueFromSort before clipping. The computed points pass
			// through GetValueWithSort in the second loop.
			double maxX = Module1.GetValueFromSort(this.MaxX, P.SpecialMulti.Sort_Investment_Index, P.SpecialMulti);
			double maxY = Module1.GetValueFromSort(this.MaxY, P.SpecialMulti.Sort_Savingcost_Index, P.SpecialMulti);
			if (this.Line[0].Rent < 0.0)
			{
				this.Line[0].Rent = 0.0;
			}
			if (this.Line[0].Rent > 999.0)
			{
				this.Line[0].Rent = 999.0;
			}
			int noMeasures = P.NoMeasures;
			int enabledCount = 0;
			for (int i = 1; i <= noMeasures; i++)
			{
				if (P.Enabled[i])
				{
					enabledCount++;
				}
			}
			bool result;
			// With no enabled measure, it returns false and leaves the lines unbuilt.
			if (enabledCount > 0)
			{
				int noOfRentLines = this.NoOfRentLines;
				// The loop includes index 0, so NoOfRentLines + 1 lines are built.
				for (int i = 0; i <= noOfRentLines; i++)
				{
					this.Line[i].Part[0].X = 0.0;
					this.Line[i].Part[0].Y = 0.0;
					// Mode 0 means the line is still open. Once a limit or the last measure is
					// reached, Mode becomes 1 to 4, and later measures only repeat the previous
					// point.
					this.LastPoint[i].Mode = 0;
					double heat = 0.0;
					double el = 0.0;
					double aux = 0.0;
					double water = 0.0;
					double cool = 0.0;
					// part counts only enabled measures, so Part indexes stay contiguous from 1 to
					// enabledCount even when disabled measures lie between them.
					int part = 0;
					for (int j = 1; j <= noMeasures; j++)
					{
						if (P.Enabled[j])
						{
							part++;
							if (this.LastPoint[i].Mode == 0)
							{
								// The sums are cumulative up to measure j, so each step's
								// correction reflects the mix of all measures walked so far.
								heat += P.Saving_Heat[j].Cost.Result;
								el += P.Saving_El[j].Cost.Result + P.Saving_El_Int[j].Cost.Result;
								aux += P.Saving_Aux_Cost[j].Result;
								if (P.WaterEnabled)
								{
									water += P.Saving_Water[j].Cost.Result;
								}
								if (P.CoolEnabled)
								{
									cool += P.Saving_Cool[j].Cost.Result;
								}
								this.Line[i].Part[0].Y = 0.0;
								double saving = P.Saving_Total[j].Cost.Result;
								double rentCorrection = 0.0;
								double total = Module1.abs(heat);
								total += Module1.abs(el);
								total += Module1.abs(aux);
								total += Module1.abs(water);
								total += Module1.abs(cool);
								if (total > 1E-20)
								{
									double heatPart = Module1.abs(heat) / total * P.HeatPriceIncrease;
									double elPart = Module1.abs(el) / total * P.ElPriceIncrease;
									double coolPart = Module1.abs(cool) / total * P.CoolPriceIncrease;
									double waterPart = Module1.abs(water) / total * P.WaterPriceIncrease;
									double auxPart = Module1.abs(aux) / total * P.CostPriceIncrease;
									rentCorrection = heatPart + elPart + coolPart + waterPart + auxPart;
								}
								else
								{
									double count = 3.0;
									double heatIncrease = P.HeatPriceIncrease;
									double elIncrease = P.ElPriceIncrease;
									double coolIncrease = 0.0;
									double waterIncrease = 0.0;
									if (P.CoolEnabled)
									{
										coolIncrease = P.CoolPriceIncrease;
										count += 1.0;
									}
									if (P.WaterEnabled)
									{
										waterIncrease = P.WaterPriceIncrease;
										count += 1.0;
									}
									double auxIncrease = P.CostPriceIncrease;
									rentCorrection = (heatIncrease + elIncrease + coolIncrease + waterIncrease + auxIncrease) / count;
								}
								double nowFactor;
								if (i == 0)
								{
									nowFactor = this.EQU.NowFactor(this.Line[0].Rent - rentCorrection, P.LifeTime[j]);
								}
								else
								{
									nowFactor = this.EQU.NowFactor(this.Line[i].Rent - rentCorrection, P.LifeTime[j]);
								}
								// Example: a saving of 100 with a NowFactor of 8 moves x by 800.
								double xStep = saving * nowFactor;
								double x = this.Line[i].Part[part - 1].X + xStep;
								double y;
								double yStep;
								// Mode 1: the x limit is hit, so y grows only by the fraction of
								// xStep that still fits. Example: previous X 600, maxX 1000 and
								// xStep 800 leave 400, giving yStep 100 * 400 / 800 = 50.
								if (x >= maxX)
								{
									x = maxX;
									double remainingX = maxX - this.Line[i].Part[part - 1].X;
									if (remainingX > 1E-25)
									{
										yStep = saving * remainingX / xStep;
									}
									else
									{
										yStep = saving;
									}
									y = this.Line[i].Part[part - 1].Y + yStep;
									if (y > maxY)
									{
										y = maxY;
									}
									this.LastPoint[i].Mode = 1;
									this.LastPoint[i].X = x;
									this.LastPoint[i].Y = y;
								}
								else
								{
									yStep = saving;
									y = this.Line[i].Part[part - 1].Y + yStep;
									// Mode 2: the y limit is hit first, so xStep shrinks by the
									// same fraction. Example: previous Y 950, maxY 1000 and saving
									// 100 give a ratio of 0.5.
									if (y >= maxY)
									{
										y = maxY;
										double remainingY = maxY - this.Line[i].Part[part - 1].Y;
										double ratio;
										if (saving > 1E-25)
										{
											ratio = remainingY / saving;
										}
										else
										{
											ratio = 0.0;
										}
										xStep *= ratio;
										x = this.Line[i].Part[part - 1].X + xStep;
										this.LastPoint[i].Mode = 2;
										this.LastPoint[i].X = x;
										this.LastPoint[i].Y = y;
									}
									else if (part == enabledCount)
									{
										double remainingY = maxY - this.Line[i].Part[part - 1].Y;
										double ratio;
										if (saving > 1E-25)
										{
											ratio = remainingY / saving;
										}
										else
										{
											ratio = 0.0;
										}
										y = maxY;
										xStep = saving * nowFactor * ratio;
										x = this.Line[i].Part[part - 1].X + xStep;
										if (x > maxX)
										{
											x = maxX;
											double remainingX = x - this.Line[i].Part[part - 1].X;
											double xRatio;
											if (saving * nowFactor > 1E-25)
											{
												xRatio = remainingX / (saving * nowFactor);
											}
											else
											{
												xRatio = 0.0;
											}
											yStep = saving * xRatio;
											y = this.Line[i].Part[part - 1].Y + yStep;
											this.LastPoint[i].Mode = 3;
										}
										else
										{
											this.LastPoint[i].Mode = 4;
										}
										if (y > maxY)
										{
											y = maxY;
										}
										this.LastPoint[i].X = x;
										this.LastPoint[i].Y = y;
									}
								}
								this.Line[i].Part[part].X = x;
								this.Line[i].Part[part].Y = y;
							}
							else
							{
								// After the line has stopped, each later part repeats the previous
								// point, so the remaining segments have zero length.
								this.Line[i].Part[part].X = this.Line[i].Part[part - 1].X;
								this.Line[i].Part[part].Y = this.Line[i].Part[part - 1].Y;
							}
						}
					}
				}
				// This second pass converts the computed points with GetValueWithSort. Part[0] is
				// forced back to the origin and not converted, and only parts 1 to enabledCount
				// are converted.
				int noOfRentLines2 = this.NoOfRentLines;
				for (int i = 0; i <= noOfRentLines2; i++)
				{
					this.Line[i].Part[0].X = 0.0;
					this.Line[i].Part[0].Y = 0.0;
					this.LastPoint[i].X = Module1.GetValueWithSort(this.LastPoint[i].X, P.SpecialMulti.Sort_Investment_Index, P.SpecialMulti);
					this.LastPoint[i].Y = Module1.GetValueWithSort(this.LastPoint[i].Y, P.SpecialMulti.Sort_Savingcost_Index, P.SpecialMulti);
					int part = 0;
					for (int j = 1; j <= noMeasures; j++)
					{
						if (P.Enabled[j])
						{
							part++;
							this.Line[i].Part[part].X = Module1.GetValueWithSort(this.Line[i].Part[part].X, P.SpecialMulti.Sort_Investment_Index, P.SpecialMulti);
							this.Line[i].Part[part].Y = Module1.GetValueWithSort(this.Line[i].Part[part].Y, P.SpecialMulti.Sort_Savingcost_Index, P.SpecialMulti);
						}
					}
				}
				result = true;
			}
			else
			{
				result = false;
			}
			return result;
		}

		/// <summary>
		/// Disposes EQU and every array element, then drops both arrays; Font is not disposed here.
		/// Any later call that indexes Line or LastPoint would then throw.
		/// </summary>
		private void DisposeMembers()
		{
			IDisposable disposable = this.EQU;
			if (disposable != null)
			{
				disposable.Dispose();
			}
			int num = 0;
			while (num <= 250)
			{
				IDisposable disposable2 = this.Line[num];
				if (disposable2 != null)
				{
					disposable2.Dispose();
				}
				IDisposable disposable3 = this.LastPoint[num];
				if (disposable3 != null)
				{
					disposable3.Dispose();
				}
				num++;
			}
			this.LastPoint = null;
			this.Line = null;
		}

		/// <summary>
		/// This is the standard pattern: release members, then skip finalization.
		/// </summary>
		public void Dispose()
		{
			this.Dispose(true);
			GC.SuppressFinalize(this);
		}

		public FontClass Font;

		public int Style;

		public int No;

		public bool DemandRent;

		/// <summary>
		/// These are the axis limits that SetRentLines uses to clip the lines, after passing them
		/// through GetValueFromSort.
		/// </summary>
		public double MaxX;

		public double MaxY;

		public int NoOfRentLines;

		public bool Show_LabelCorrection;

		public Equations EQU;

		/// <summary>
		/// SetRentLines writes the end point and Mode of each line here: 0 if the line stayed open,
		/// or 1 to 4 for how it was clipped or extended.
		/// </summary>
		public Point[] LastPoint;

		/// <summary>
		/// Each line's Part points start at the origin in Part[0], followed by one point per
		/// enabled measure.
		/// </summary>
		public OneRentLine[] Line;

	}
}
