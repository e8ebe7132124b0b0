/*
 * Holds one project of energy-saving measures and computes its results, in arrays of 1001 slots: 0
 * is the present state, 1 to NoMeasures the measures, 998 a deleted measure kept for
 * ReDeleteMeasure, 999 a running total over the first NoMeasures_Part measures and 1000 the total.
 * Inputs come through the SetPresent and SetPrice methods or ReadData, and SetNumber recomputes
 * the results in one fixed chain. Reset allocates every slot, and SetSp and SetIndex then link and
 * configure them, so those two must follow allocation. SaveData and ReadData share AllTags, whose
 * Tag overloads write when ReadTags is null and read otherwise.
 */
using System;

namespace VALVIREX
{
	public class Project_class : IDisposable
	{

		public double TextInAlineDist_Factor;

		public bool TextInAlineDist;


		public bool CurveToTexLine;
		// Principal settings---------------------------

		public bool DemandRentAuto;
		// If True, the designmant rental is calcualted from
		// The difference between the rent and increase
		public double BuildingValue;
		public double Rental_increase;
		// the specific increase of building value compared to the general index

		// Other things----------------------------------------------------------

		public PlaceClass BelokImage; //only from 13 011
		public PlaceClass EuImage;


		/// <summary>
		/// SaveReportData and ReadReportData reach this object's fields by reflection through the
		/// names in ReportFields, so a renamed Report field must be renamed there too. Reset
		/// replaces this object, so ReadData, which calls Reset, also empties the report.
		/// </summary>
		public Report report;
		public Report report_memory;

		public Saving Start_Consumption_Heat; //formerly Start_Saving_Heat from version (13 011)
		public Saving Start_Consumption_Cool;
		public Saving Start_Consumption_Electric;
		public Saving Start_Consumption_Electric_Int;
		public Saving Start_Consumption_Water;
		public Saving Start_Consumption_Aux;
		public Saving Start_Power_Heat;
		public Saving Start_Power_Cool;
		public Saving Start_Power_Electric;
		public Saving Start_Power_Electric_Int;
		public Saving Start_Power_Water;
		public Saving Start_Power_Aux;

		/// <summary>
		/// SetSp hands SpecialMulti to every per-slot value except the water savings, which get
		/// SpecialMulti_Water. Its AreaOfBuilding, Value_1, Value_2, Name_1 and Name_2 drive the
		/// unit scales and labels of the GetValueWithSort_Ext, GetCleanValue_Ext and GetSortOf
		/// methods, and its Calc_Rent is the rate passed to EQU for present values.
		/// </summary>
		public Special_Multiplicator_class SpecialMulti;
		public Special_Multiplicator_class SpecialMulti_Water;

		/// <summary>
		/// GetSortOfCost builds every cost unit label around this text; Reset sets it to "kr".
		/// </summary>
		public string Currency;
		public string Reportfile;

		public CostValue ScaleOf_PropertyValue;
		public Saving ScaleOf_BeforeAfter; // New from 13 050
		public Project_class me;

		public ViewClass View;

		/// <summary>
		/// Supplies the two formulas this class does not compute itself: NowValueEnergyCost, used
		/// for each slot's present value of savings, and CalculateRent, used for a single measure's
		/// rent index.
		/// </summary>
		public Equations EQU;

		public bool Property_Three;

		public bool BeforeAfter_Three;

		// Energy ---------------------------
		public bool CoolEnabled;
		/// <summary>
		/// These four flags gate which carriers enter the sums and the chained after-values: a
		/// carrier whose flag is false is added as zero and in several places its own values are
		/// zeroed, and with PowerEnabled false the power values of slot 1000 are set to zero. Heat
		/// and main electricity have no flag and are added unconditionally.
		/// </summary>
		public bool PowerEnabled;
		public bool WaterEnabled;
		public bool SplitElEnabled;

		/// <summary>
		/// Prices as stored, after SetPrice has divided the entered figures by 1000; SetPriceInt
		/// copies them into the Price of each carrier's savings, the electricity price serving both
		/// Saving_El and Saving_El_Int.
		/// </summary>
		public double Price_Heat;
		public double Price_Water;
		public double Price_El;
		public double Price_Cool;

		/// <summary>
		/// Picks how many bands CostPerPower and EnergyPerCost use: 3 reads both limits
		/// PowerPrice[4] and [5], 2 only the limit [4], and any other value treats all power as one
		/// band priced at [1].
		/// </summary>
		public int PowerPrice_Compexity; // 1=Normal,2=2 levels ,3=3 levels.
		/// <summary>
		/// 0 selects the fee branch of CostPerPower, which prices each saved unit by its band; any
		/// other value selects the fixed-charge branch, which yields only the difference between
		/// band charges, and makes EnergyPerCost return 0.
		/// </summary>
		public int PowerPrice_System; // 1 = billing -----  0 fee
		/// <summary>
		/// Six entries each. CostPerPower and EnergyPerCost read indices 1 to 3 as the prices of
		/// the lowest, middle and top band and 4 and 5 as the lower and upper band limits; AllTags
		/// saves all six of each table.
		/// </summary>
		public double[] PowerPrice_Heat; // 0 1 2 3 4 5
		public double[] PowerPrice_Water; // 0 1 2 3 4 5
		public double[] PowerPrice_El; // 0 1 2 3 4 5
		public double[] PowerPrice_Cool; // 0 1 2 3 4 5

		//Extra for result

		public bool Energy_As_Input;
		public double DemandRent;
		/// <summary>
		/// Passed with EnergyPriceIncrease to EQU.NowValueEnergyCost by NowValueEnergyCost_Internt,
		/// and with the caller's increase by its Split variant.
		/// </summary>
		public double InflationRate;
		/// <summary>
		/// EnergyPriceIncrease is the rate used for present values; the five carrier and cost
		/// increases below are only used in SetResultat, which averages them weighted by each
		/// part's share of the summed savings.
		/// </summary>
		public double EnergyPriceIncrease;
		public double HeatPriceIncrease;
		public double ElPriceIncrease;
		public double CoolPriceIncrease;
		public double WaterPriceIncrease;
		public double CostPriceIncrease;

		// For Result plots ---------------------------


		public byte FileNameOnGraph;
		/// <summary>
		/// The three byte flags of this group go through the int overload of Tag in AllTags and are
		/// cast back to byte.
		/// </summary>
		public byte FullFileNameOnGraph;
		public double FileNameOnGraph_X_1;
		public double FileNameOnGraph_X_2;
		public double FileNameOnGraph_X_3;
		public double FileNameOnGraph_Y_1;
		public double FileNameOnGraph_Y_2;
		public double FileNameOnGraph_Y_3;

		public byte DateOnGraph;
		public double DateOnGraph_X_1;
		public double DateOnGraph_X_2;
		public double DateOnGraph_X_3;
		public double DateOnGraph_Y_1;
		public double DateOnGraph_Y_2;
		public double DateOnGraph_Y_3;
		/// <summary>
		/// Three timestamp texts, saved and read verbatim as TIME_0 to TIME_2; nothing in this
		/// class parses them.
		/// </summary>
		public string TIME_0;
		public string TIME_1;
		public string TIME_2;

		public byte TextOnGraph;
		public string TextOnGraph_Text;
		public double TextOnGraph_X_1;
		public double TextOnGraph_X_2;
		public double TextOnGraph_X_3;
		public double TextOnGraph_Y_1;
		public double TextOnGraph_Y_2;
		public double TextOnGraph_Y_3;

		/// <summary>
		/// SetNumber adds measures 1 to NoMeasures_Part into slot 999 and fills the results of
		/// disabled measures in that range from the measure before; with 0 those loops do not run.
		/// </summary>
		public int NoMeasures_Part; //senaste användaren valde Forsalningpart, första gången =0 , dvs hela;
		/// <summary>
		/// Measures occupy slots 1 to NoMeasures. Slots 998, 999 and 1000 have their own roles, so
		/// they stay apart from the measures only while NoMeasures is below 998; DeleteMeasure
		/// lowers and ReDeleteMeasure raises this count.
		/// </summary>
		public int NoMeasures;
		public string DecimalSeparator;
		public string Name;
		public string Calced_LCC;
		public int Type;

		/// <summary>
		/// The per-measure arrays from here to LCC all have 1001 entries indexed by slot.
		/// SwitchMeasure swaps each of them together, along with Curvetype.Correction, so the data
		/// of one measure stays on one index; a new per-measure array belongs in Reset, in
		/// SwitchMeasure and, if it is an input, in AllTags.
		/// </summary>
		public bool[] FixPlace;
		public int[] FixPlaceNr;
		public bool[] Enabled;
		public int[] MeasureNo;

		public string[] MeasureName;
		/// <summary>
		/// Per slot, the sum of the carriers as built by AddTotal_Measure_Act and
		/// AddTotal_Measure_After; Saving_Total_Energy and Saving_Total_Power take copies of its
		/// parts. AllTags does not save these three; SetNumber rebuilds them.
		/// </summary>
		public Saving[] Saving_Total;
		public Saving[] Saving_Total_Energy;
		public Saving[] Saving_Total_Power;
		public Saving[] Saving_Heat;
		public Saving[] Saving_El;
		public Saving[] Saving_El_Int;
		public Saving[] Saving_Water;
		public Saving[] Saving_Cool;
		public CostValue[] Saving_Aux_Cost; //After from 13 030
		public CostValue[] Saving_Aux_Cost_After; //And after for always + real passed measurements.
		public CostValue[] Saving_Aux_PowerCost; //Power cost
		public CostValue[] Saving_Aux_PowerCost_After; //Power cost after

		/// <summary>
		/// SetIndex and ResetMeasure give each investment IndexMode 3, where savings costs get 2
		/// and energies 1.
		/// </summary>
		public CostValue[] Investment;
		/// <summary>
		/// Lifetime per slot, passed to EQU for the rent index and present value, and in
		/// CalculateRent_Acc both the weight of the mean lifetime and the period of each
		/// CalculateFactor call.
		/// </summary>
		public double[] LifeTime;
		/// <summary>
		/// Label offsets per measure; Reset leaves the offsets at 0 and Text_dxdy_auto at true, the
		/// later of its two assignments there.
		/// </summary>
		public double[] Text_dx;
		public double[] Text_dy;
		public bool[] Text_dxdy_auto;

		/// <summary>
		/// Filled per slot by SetResultat, SetDisabledResultat and the finance step of SetNumber;
		/// the Rent_Acc of slots 0, 999 and 1000 is copied in from the last enabled measure.
		/// </summary>
		public ResultClass[] Result;
		public LCC_Class[] LCC;

		/// <summary>
		/// Its Correction array is indexed by slot like the per-measure arrays, saved by AllTags
		/// for slots 0 to NoMeasures and swapped by SwitchMeasure; Std is saved as Curvetype_Std.
		/// </summary>
		public CurveType Curvetype;

		/// <summary>
		/// SetSp gives it SpecialMulti; SetNumber sets its Operating_Net for each measure in turn
		/// and reads the three method results into Result.
		/// </summary>
		public Finance_class Finance; //Formerly FinanceResult until 13 011
		public RentLinesStored StoredRenteLines; // New from 13 050

		/// <summary>
		/// Reset at the end of SetNumber and fed from every slot 1 to NoMeasures, disabled ones
		/// included, so they follow the latest calculation.
		/// </summary>
		public maxvalue Saving_Total_Max;
		public maxvalue Saving_Total_Energy_Max;
		public maxvalue Saving_Total_Power_Max;
		public maxvalue Saving_Heat_Max;
		public maxvalue Saving_El_Max;
		public maxvalue Saving_El_Int_Max;
		public maxvalue Saving_Water_Max;
		public maxvalue Saving_Cool_Max;
		public maxvalue Saving_Aux_Max;

		public double Investment_Max;

		public Extraline Extraline_1;
		public Extraline Extraline_2;

		public Project_class()
		{
			// All allocation and defaults live in Reset, so a new project and one cleared by Reset
			// start from the same state.
			Reset();
		}

		/// <summary>
		/// Restores the defaults of a new project; every per-measure slot is made anew, so slot 998
		/// holds no deleted measure afterwards.
		/// </summary>
		public void Reset()
		{
			int Dim_nr;

			TextInAlineDist = false;
			TextInAlineDist_Factor = 0;

			DecimalSeparator = ",";
			Name = " ";
			Calced_LCC = " ";
			Currency = " ";

			BeforeAfter_Three = true;
			Property_Three = true;

			Reportfile = " ";
			// Replacing both reports here means any Reset, including the one ReadData runs,
			// discards the report text.
			report = new Report();
			report_memory = new Report();

			// IndexMode 2 is the mode SetIndex gives to cost values.
			ScaleOf_PropertyValue = new CostValue();
			ScaleOf_PropertyValue.IndexMode = 2;

			ScaleOf_BeforeAfter = new Saving();

			DemandRentAuto = true;
			BuildingValue = 10000000;
			Rental_increase = 0.0;

			TIME_0 = "2010-01-01 12:00:00";
			TIME_1 = "2010-01-01 12:00:00";
			TIME_2 = "2010-01-01 12:00:00";

			FileNameOnGraph = 0;
			FullFileNameOnGraph = 0;
			FileNameOnGraph_X_1 = 0.0;
			FileNameOnGraph_X_2 = 0.0;
			FileNameOnGraph_X_3 = 0.0;
			FileNameOnGraph_Y_1 = 0.0;
			FileNameOnGraph_Y_2 = 0.0;
			FileNameOnGraph_Y_3 = 0.0;

			DateOnGraph = 0;
			DateOnGraph_X_1 = 0.0;
			DateOnGraph_X_2 = 0.0;
			DateOnGraph_X_3 = 0.0;
			DateOnGraph_Y_1 = 0.0;
			DateOnGraph_Y_2 = 0.0;
			DateOnGraph_Y_3 = 0.0;

			TextOnGraph = 0;
			TextOnGraph_Text = "";
			TextOnGraph_X_1 = 0.0;
			TextOnGraph_X_2 = 0.0;
			TextOnGraph_X_3 = 0.0;
			TextOnGraph_Y_1 = 0.0;
			TextOnGraph_Y_2 = 0.0;
			TextOnGraph_Y_3 = 0.0;


			// SetSp at the end of Reset passes these two to the per-slot values, so they must
			// exist before that call.
			SpecialMulti = new Special_Multiplicator_class();
			SpecialMulti_Water = new Special_Multiplicator_class();
			EQU = new Equations();

			BelokImage = new PlaceClass();
			EuImage = new PlaceClass();

			// Only the two category views have auto scaling switched off here; the rest of View
			// keeps what ViewClass sets.
			View = new ViewClass();
			View.BeforeAfterCat.AutoScale = false;
			View.PropertyCat.AutoScale = false;

			Start_Consumption_Heat = new Saving();
			Start_Consumption_Cool = new Saving();
			Start_Consumption_Electric = new Saving();
			Start_Consumption_Electric_Int = new Saving();
			Start_Consumption_Water = new Saving();
			Start_Consumption_Aux = new Saving();
			Start_Power_Heat = new Saving();
			Start_Power_Cool = new Saving();
			Start_Power_Electric = new Saving();
			Start_Power_Electric_Int = new Saving();
			Start_Power_Water = new Saving();
			Start_Power_Aux = new Saving();

			// Six entries, indices 0 to 5, to match the keys AllTags writes for each table.
			PowerPrice_Heat = new double[6];
			PowerPrice_Water = new double[6];
			PowerPrice_El = new double[6];
			PowerPrice_Cool = new double[6];

			// Complexity 1 and System 0 make CostPerPower price all power at PowerPrice[1] in the
			// fee branch; with every entry zero that gives 0.
			PowerPrice_Compexity = 1;
			PowerPrice_System = 0;
			for (Dim_nr = 0; Dim_nr <= 5; Dim_nr++)
			{
				PowerPrice_Heat[Dim_nr] = 0;
				PowerPrice_Water[Dim_nr] = 0;
				PowerPrice_El[Dim_nr] = 0;
				PowerPrice_Cool[Dim_nr] = 0;
			}
			CoolEnabled = false;
			PowerEnabled = false;
			WaterEnabled = false;
			SplitElEnabled = false;

			// Currency here, and Calced_LCC and Name further down, get their final defaults,
			// replacing the blanks set at the top of Reset.
			Currency = "kr";
			Price_Heat = 1.0;
			Price_El = 1.0;
			Price_Cool = 1.0;
			InflationRate = 0.0f;
			DemandRent = 5.0;

			Curvetype = new CurveType();

			EnergyPriceIncrease = 0.0f;
			HeatPriceIncrease = 0.0f;
			ElPriceIncrease = 0.0f;
			CoolPriceIncrease = 0.0f;
			WaterPriceIncrease = 0.0f;
			CostPriceIncrease = 0.0f;

			Calced_LCC = "Calced_LCC";
			Name = "Unset Equations";

			// 1000 + 1 entries give valid indices 0 to 1000: slot 0, the measures, and the three
			// special slots 998, 999 and 1000.
			Dim_nr = 1000;

			FixPlace = new bool[Dim_nr + 1];
			FixPlaceNr = new int[Dim_nr + 1];
			Enabled = new bool[Dim_nr + 1];
			MeasureNo = new int[Dim_nr + 1];
			MeasureName = new string[Dim_nr + 1];
			Saving_Total = new Saving[Dim_nr + 1];
			Saving_Total_Power = new Saving[Dim_nr + 1];
			Saving_Total_Energy = new Saving[Dim_nr + 1];
			Saving_Heat = new Saving[Dim_nr + 1];
			Saving_El = new Saving[Dim_nr + 1];
			Saving_El_Int = new Saving[Dim_nr + 1];
			Saving_Cool = new Saving[Dim_nr + 1];
			Saving_Water = new Saving[Dim_nr + 1];
			Saving_Aux_Cost = new CostValue[Dim_nr + 1];
			Saving_Aux_Cost_After = new CostValue[Dim_nr + 1];
			Saving_Aux_PowerCost = new CostValue[Dim_nr + 1];
			Saving_Aux_PowerCost_After = new CostValue[Dim_nr + 1];
			Investment = new CostValue[Dim_nr + 1];
			LifeTime = new double[Dim_nr + 1];
			Text_dx = new double[Dim_nr + 1];
			Text_dy = new double[Dim_nr + 1];
			Text_dxdy_auto = new bool[Dim_nr + 1];

			Result = new ResultClass[Dim_nr + 1];
			LCC = new LCC_Class[Dim_nr + 1];

			Saving_Total_Max = new maxvalue();
			Saving_Total_Energy_Max = new maxvalue();
			Saving_Total_Power_Max = new maxvalue();
			Saving_Heat_Max = new maxvalue();
			Saving_El_Max = new maxvalue();
			Saving_El_Int_Max = new maxvalue();
			Saving_Water_Max = new maxvalue();
			Saving_Cool_Max = new maxvalue();
			Saving_Aux_Max = new maxvalue();



			// Each slot gets new objects, so no slot shares a value with another; each carrier's
			// saving takes the current project price, the three totals taking Price_Heat.
			for (Dim_nr = 0; Dim_nr <= 1000; Dim_nr++)
			{
				FixPlace[Dim_nr] = false;
				FixPlace[Dim_nr] = false;
				FixPlaceNr[Dim_nr] = 0;
				FixPlaceNr[Dim_nr] = 0;

				Enabled[Dim_nr] = false;
				// The second assignment decides: every slot starts enabled.
				Enabled[Dim_nr] = true;
				MeasureNo[Dim_nr] = 0;
				MeasureName[Dim_nr] = " ";

				Saving_Total[Dim_nr] = new Saving();
				Saving_Total[Dim_nr].Price = Price_Heat;

				Saving_Total_Power[Dim_nr] = new Saving();
				Saving_Total_Power[Dim_nr].Price = Price_Heat;
				Saving_Total_Energy[Dim_nr] = new Saving();
				Saving_Total_Energy[Dim_nr].Price = Price_Heat;

				Saving_Heat[Dim_nr] = new Saving();
				Saving_Heat[Dim_nr].Price = Price_Heat;

				Saving_El[Dim_nr] = new Saving();
				Saving_El[Dim_nr].Price = Price_El;

				Saving_El_Int[Dim_nr] = new Saving();
				Saving_El_Int[Dim_nr].Price = Price_El;

				Saving_Water[Dim_nr] = new Saving();
				Saving_Water[Dim_nr].Price = Price_Water;

				Saving_Cool[Dim_nr] = new Saving();
				Saving_Cool[Dim_nr].Price = Price_Cool;

				Saving_Aux_Cost[Dim_nr] = new CostValue();
				Saving_Aux_Cost_After[Dim_nr] = new CostValue();
				Saving_Aux_PowerCost[Dim_nr] = new CostValue();
				Saving_Aux_PowerCost_After[Dim_nr] = new CostValue();

				Investment[Dim_nr] = new CostValue();
				LifeTime[Dim_nr] = 0.0;
				Text_dx[Dim_nr] = 0.0;
				Text_dy[Dim_nr] = 0.0;
				Text_dxdy_auto[Dim_nr] = false;

				Text_dx[Dim_nr] = 0.0;
				Text_dy[Dim_nr] = 0.0;
				// These later lines decide: offsets 0 and automatic placement on.
				Text_dxdy_auto[Dim_nr] = true;

				Result[Dim_nr] = new ResultClass();
				LCC[Dim_nr] = new LCC_Class();
			}
			Finance = new Finance_class();
			StoredRenteLines = new RentLinesStored();
			Extraline_1 = new Extraline();
			Extraline_2 = new Extraline();

			// Both walk all 1001 slots, so they need the loop above to have filled every array
			// first.
			SetSp();
			SetIndex();
		}

		/// <summary>
		/// Disposes an item only if it implements IDisposable. The bools, ints and doubles passed
		/// below are boxed and do not implement it, so for them nothing happens.
		/// </summary>
		private static void DisposeItem(object Item)
		{
			IDisposable Disposable = Item as IDisposable;
			if (Disposable != null)
			{
				Disposable.Dispose();
			}
		}

		/// <summary>
		/// After this runs the arrays it sets to null are gone, so the calculation, text and switch
		/// methods cannot be used on a disposed project.
		/// </summary>
		private void DisposeMembers()
		{
			int Dim_nr;

			DisposeItem(ScaleOf_PropertyValue);
			DisposeItem(ScaleOf_BeforeAfter);
			DisposeItem(BelokImage);
			DisposeItem(View);
			DisposeItem(Curvetype);
			DisposeItem(EQU);

			for (Dim_nr = 0; Dim_nr <= 1000; Dim_nr++)
			{
				DisposeItem(Enabled[Dim_nr]);
				DisposeItem(MeasureNo[Dim_nr]);
				DisposeItem(Saving_Total[Dim_nr]);
				DisposeItem(Saving_Heat[Dim_nr]);
				DisposeItem(Saving_El[Dim_nr]);
				DisposeItem(Saving_El_Int[Dim_nr]);
				DisposeItem(Saving_Water[Dim_nr]);
				DisposeItem(Saving_Cool[Dim_nr]);
				DisposeItem(Saving_Aux_Cost[Dim_nr]);
				DisposeItem(Investment[Dim_nr]);
				DisposeItem(LifeTime[Dim_nr]);
				DisposeItem(Result[Dim_nr]);
				DisposeItem(LCC[Dim_nr]);
			}

			Enabled = null;
			MeasureNo = null;
			MeasureName = null;
			Saving_Total = null;
			Saving_Heat = null;
			Saving_El = null;
			Saving_El_Int = null;
			Saving_Water = null;
			Saving_Cool = null;
			Saving_Aux_Cost = null;
			Investment = null;
			LifeTime = null;
			Result = null;
			LCC = null;

			DisposeItem(Finance);
			DisposeItem(Extraline_1);
			DisposeItem(Extraline_2);
		}

		/// <summary>
		/// Combines slot 0's Saving_El and Saving_El_Int into a new Saving by adding Result and
		/// Result_Acc of each part, before and after, for energy, cost, power and power cost;
		/// energies of 100 and 40 give 140. The modes come from Saving_El, and the returned object
		/// is held by no array here.
		/// </summary>
		public Saving Saving_ElTotal()
		{
			int Index = 0;
			Saving X;

			X = new Saving();


			X.SP = Saving_El[Index].SP;

			X.Energy.IndexMode = Saving_El[Index].Energy.IndexMode;
			X.Energy.Result = Saving_El[Index].Energy.Result + Saving_El_Int[Index].Energy.Result;
			X.Energy.Result_Acc = Saving_El[Index].Energy.Result_Acc + Saving_El_Int[Index].Energy.Result_Acc;

			X.Energy_After.Result = Saving_El[Index].Energy_After.Result + Saving_El_Int[Index].Energy_After.Result;
			X.Energy_After.Result_Acc = Saving_El[Index].Energy_After.Result_Acc + Saving_El_Int[Index].Energy_After.Result_Acc;

			X.Cost.IndexMode = Saving_El[Index].Cost.IndexMode;
			X.Cost.Result = Saving_El[Index].Cost.Result + Saving_El_Int[Index].Cost.Result;
			X.Cost.Result_Acc = Saving_El[Index].Cost.Result_Acc + Saving_El_Int[Index].Cost.Result_Acc;

			X.Cost_After.Result = Saving_El[Index].Cost_After.Result + Saving_El_Int[Index].Cost_After.Result;
			X.Cost_After.Result_Acc = Saving_El[Index].Cost_After.Result_Acc + Saving_El_Int[Index].Cost_After.Result_Acc;

			X.Power.IndexMode = Saving_El[Index].Power.IndexMode;
			X.Power.Result = Saving_El[Index].Power.Result + Saving_El_Int[Index].Power.Result;
			X.Power.Result_Acc = Saving_El[Index].Power.Result_Acc + Saving_El_Int[Index].Power.Result_Acc;

			X.Power_After.Result = Saving_El[Index].Power_After.Result + Saving_El_Int[Index].Power_After.Result;
			X.Power_After.Result_Acc = Saving_El[Index].Power_After.Result_Acc + Saving_El_Int[Index].Power_After.Result_Acc;

			// Takes Cost's mode; SetIndex gives Cost and PowerCost the same mode, 2, so this
			// matches PowerCost's own.
			X.PowerCost.IndexMode = Saving_El[Index].Cost.IndexMode;
			X.PowerCost.Result = Saving_El[Index].PowerCost.Result + Saving_El_Int[Index].PowerCost.Result;
			X.PowerCost.Result_Acc = Saving_El[Index].PowerCost.Result_Acc + Saving_El_Int[Index].PowerCost.Result_Acc;

			X.PowerCost_After.Result = Saving_El[Index].PowerCost_After.Result + Saving_El_Int[Index].PowerCost_After.Result;
			X.PowerCost_After.Result_Acc = Saving_El[Index].PowerCost_After.Result_Acc + Saving_El_Int[Index].PowerCost_After.Result_Acc;

			// Builds X's texts from the summed results before it is returned.
			X.Set_Text();


			return X;
		}

		/// <summary>
		/// Copies one slot's data into the objects already held at ToItem, through their Copy and
		/// SetFrom, rather than moving objects as SwitchMeasure does. FixPlace, FixPlaceNr, the
		/// text offsets and Curvetype.Correction are not copied, and nothing is recomputed.
		/// </summary>
		public void CopyMeasure(int FromItem, int ToItem)
		{
			this.Enabled[ToItem] = this.Enabled[FromItem];
			this.MeasureNo[ToItem] = this.MeasureNo[FromItem];
			this.MeasureName[ToItem] = this.MeasureName[FromItem];
			this.Saving_Total[ToItem].Copy(Saving_Total[FromItem]);

			//New since from version 13 011
			this.Saving_Total_Energy[ToItem].Copy(Saving_Total_Energy[FromItem]);
			this.Saving_Total_Power[ToItem].Copy(Saving_Total_Power[FromItem]);

			this.Saving_Heat[ToItem].Copy(Saving_Heat[FromItem]);
			this.Saving_El[ToItem].Copy(Saving_El[FromItem]);
			this.Saving_El_Int[ToItem].Copy(Saving_El_Int[FromItem]);
			this.Saving_Water[ToItem].Copy(Saving_Water[FromItem]);
			this.Saving_Cool[ToItem].Copy(Saving_Cool[FromItem]);
			this.Saving_Aux_Cost[ToItem].SetFrom(Saving_Aux_Cost[FromItem]);
			this.Saving_Aux_Cost_After[ToItem].SetFrom(Saving_Aux_Cost_After[FromItem]);
			this.Saving_Aux_PowerCost[ToItem].SetFrom(Saving_Aux_PowerCost[FromItem]);
			this.Saving_Aux_PowerCost_After[ToItem].SetFrom(Saving_Aux_PowerCost_After[FromItem]);

			this.Investment[ToItem].SetFrom(Investment[FromItem]);
			this.LifeTime[ToItem] = LifeTime[FromItem];
			this.Result[ToItem].Copy(Result[FromItem]);
			this.LCC[ToItem].Copy(LCC[FromItem]);
		}

		// Set the presnet state!!!!!!!!!!!!!!!!!!!!!!!!!!
		public void SetPresentEnergy(string Heat_, string El_, string El_Int_, string Water_, string Cool_)
		{
			// The present state lives in slot 0's after-values: the consumption and power chains
			// in SetNumber start from them and subtract each measure's saving. None of these
			// setters recomputes anything; results change at the next SetNumber.
			Saving_Heat[0].Set_AfterEnergyValueFromText(Heat_);
			Saving_El[0].Set_AfterEnergyValueFromText(El_);
			Saving_El_Int[0].Set_AfterEnergyValueFromText(El_Int_);
			Saving_Water[0].Set_AfterEnergyValueFromText(Water_);
			Saving_Cool[0].Set_AfterEnergyValueFromText(Cool_);
		}

		public void SetPresentPower(string Heat_, string El_, string El_Int_, string Water_, string Cool_)
		{
			// Entered present power goes to Power_After; CalculateSettingCostOfPower later copies
			// it to Power and prices it when the power input type is not 0.
			Saving_Heat[0].Set_AfterPowerValueFromText(Heat_);
			Saving_El[0].Set_AfterPowerValueFromText(El_);
			Saving_El_Int[0].Set_AfterPowerValueFromText(El_Int_);
			Saving_Water[0].Set_AfterPowerValueFromText(Water_);
			Saving_Cool[0].Set_AfterPowerValueFromText(Cool_);
		}

		public void SetPresentCost(string Heat_, string El_, string El_Int_, string Water_, string Cool_, string Aux_)
		{
			Saving_Heat[0].Set_AfterCostValueFromText(Heat_);
			Saving_El[0].Set_AfterCostValueFromText(El_);
			Saving_El_Int[0].Set_AfterCostValueFromText(El_Int_);
			Saving_Water[0].Set_AfterCostValueFromText(Water_);
			Saving_Cool[0].Set_AfterCostValueFromText(Cool_);

			// The auxiliary cost has no Saving object, so its present value goes straight into
			// slot 0 of Saving_Aux_Cost_After.
			Saving_Aux_Cost_After[0].SetValueFromText(Aux_);
		}

		public void SetPresentPowerCost(string Heat_, string El_, string El_Int_, string Water_, string Cool_, string Aux_)
		{
			Saving_Heat[0].Set_AfterPowerCostValueFromText(Heat_);
			Saving_El[0].Set_AfterPowerCostValueFromText(El_);
			Saving_El_Int[0].Set_AfterPowerCostValueFromText(El_Int_);
			Saving_Water[0].Set_AfterPowerCostValueFromText(Water_);
			Saving_Cool[0].Set_AfterPowerCostValueFromText(Cool_);
			Saving_Aux_PowerCost_After[0].SetValueFromText(Aux_);
		}

		/// <summary>
		/// Each single setter below writes one text of slot 0, as the matching part of the grouped
		/// setters above does.
		/// </summary>
		public void SetPresentEnergy_Heat(string Text)
		{
			Saving_Heat[0].Set_AfterEnergyValueFromText(Text);
		}

		public void SetPresentEnergy_El(string Text)
		{
			Saving_El[0].Set_AfterEnergyValueFromText(Text);
		}

		public void SetPresentEnergy_El_Int(string Text)
		{
			Saving_El_Int[0].Set_AfterEnergyValueFromText(Text);
		}

		public void SetPresentEnergy_Water(string Text)
		{
			Saving_Water[0].Set_AfterEnergyValueFromText(Text);
		}

		public void SetPresentEnergy_Cool(string Text)
		{
			Saving_Cool[0].Set_AfterEnergyValueFromText(Text);
		}

		public void SetPresentCost_Heat(string Text)
		{
			Saving_Heat[0].Set_AfterCostValueFromText(Text);
		}

		public void SetPresentCost_El(string Text)
		{
			Saving_El[0].Set_AfterCostValueFromText(Text);
		}

		public void SetPresentCost_Cool(string Text)
		{
			Saving_Cool[0].Set_AfterCostValueFromText(Text);
		}

		public void SetPresentCost_Aux(string Text)
		{
			Saving_Aux_Cost_After[0].SetValueFromText(Text);
		}

		public void SetPresentPower_Heat(string Text)
		{
			Saving_Heat[0].Set_AfterPowerValueFromText(Text);
		}

		public void SetPresentPower_El(string Text)
		{
			Saving_El[0].Set_AfterPowerValueFromText(Text);
		}

		public void SetPresentPower_El_Int(string Text)
		{
			Saving_El_Int[0].Set_AfterPowerValueFromText(Text);
		}

		public void SetPresentPower_Water(string Text)
		{
			Saving_Water[0].Set_AfterPowerValueFromText(Text);
		}

		public void SetPresentPower_Cool(string Text)
		{
			Saving_Cool[0].Set_AfterPowerValueFromText(Text);
		}

		public void SetPresentPowerCost_Heat(string Text)
		{
			Saving_Heat[0].Set_AfterPowerCostValueFromText(Text);
		}

		public void SetPresentPowerCost_El(string Text)
		{
			Saving_El[0].Set_AfterPowerCostValueFromText(Text);
		}

		public void SetPresentPowerCost_Cool(string Text)
		{
			Saving_Cool[0].Set_AfterPowerCostValueFromText(Text);
		}

		public void SetPresentPowerCost_Aux(string Text)
		{
			Saving_Aux_PowerCost_After[0].SetValueFromText(Text);
		}


		//End present state



		public void AreaOfBuilding_Set(double AreaOfBuilding)
		{
			// The area is held in SpecialMulti, so AllTags saves it as
			// SpecialMulti_AreaOfBuilding, and the per-area units of the conversion methods divide
			// or multiply by it.
			SpecialMulti.AreaOfBuilding = AreaOfBuilding;
		}

		public double AreaOfBuilding_Get()
		{
			return SpecialMulti.AreaOfBuilding;
		}

		/// <summary>
		/// Copies the project prices into the Price of each carrier saving in slots 0 to Last. With
		/// NoMeasures 3, slots 0 to 3 change and the rest keep their earlier prices; with no
		/// measures every slot up to 1000 changes. The three total savings are not touched.
		/// </summary>
		public void SetPriceInt()
		{
			int Last;
			if (NoMeasures < 1)
			{
				Last = 1000;
			}
			else
			{
				Last = NoMeasures;
			}
			for (int i = 0; i <= Last; i++)
			{
				Saving_Heat[i].Price = Price_Heat;
				Saving_El[i].Price = Price_El;
				Saving_El_Int[i].Price = Price_El;
				Saving_Water[i].Price = Price_Water;
				Saving_Cool[i].Price = Price_Cool;
			}

		}

		public void SetPowerPriceInt()
		{
		}

		/// <summary>
		/// Stores each price divided by 1000 and passes it on through SetPriceInt; an entered 800
		/// becomes 0.8. The divided value is what SaveData writes and ReadData restores, so loading
		/// does not divide again.
		/// </summary>
		public void SetPrice(double Price_Heat_, double Price_El_, double Price_Water_, double Price_Cool_)
		{
			Price_Heat = Price_Heat_ / 1000.0;
			Price_El = Price_El_ / 1000.0;
			Price_Water = Price_Water_ / 1000.0;
			Price_Cool = Price_Cool_ / 1000.0;
			SetPriceInt();
		}

		/// <summary>
		/// Writes the project as the program's other text files are written, one
		/// "&lt;Tag&gt;value&lt;/&gt;" line per input, the name first as &lt;Project&gt; (where
		/// General.GetInfoFromProjectFile_Tag looks for it). Numbers are written with a point
		/// whatever the machine's decimal sign. What SetNumber recomputes is not written.
		/// </summary>
		public void SaveData(string FileName)
		{
			// A null ReadTags puts every Tag overload in writing mode; it may still hold a
			// dictionary from an earlier ReadData.
			ReadTags = null;
			// The using block closes the file even when a Tag call throws; such exceptions reach
			// the caller, as nothing here catches them.
			using (SavingFile = new System.IO.StreamWriter(FileName))
			{
				AllTags();
			}
		}

		/// <summary>
		/// Starts from a new project, so an input that the file lacks keeps its default. The
		/// results are left for SetNumber.
		/// </summary>
		public void ReadData(string FileName)
		{
			// Tag names are matched ignoring case; a repeated tag keeps the last value read.
			ReadTags = new System.Collections.Generic.Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
			// A file that cannot be read throws here, before Reset, so the project is left as it
			// was.
			foreach (string Line in System.IO.File.ReadAllLines(FileName))
			{
				// A line counts only if it starts with "<" and ends with "</>"; the key runs from
				// after "<" to the first ">". For "<Price_Heat>0.8</>", 18 characters, End is 11,
				// the key is "Price_Heat" and the value the 3 characters "0.8".
				int End = Line.IndexOf('>');
				// End + 4 ≤ Length keeps the value length, Length - End - 4, from going negative.
				if (Line.StartsWith("<") && Line.EndsWith("</>") && End + 4 <= Line.Length)
				{
					ReadTags[Line.Substring(1, End - 1)] = Line.Substring(End + 1, Line.Length - End - 4);
				}
			}
			// Reset runs after the file is parsed and before AllTags, so every input the file
			// lacks keeps its default; a number that fails to parse throws from inside AllTags and
			// leaves the project partly loaded.
			Reset();
			AllTags();
		}

		/// <summary>
		/// Open only while SaveData runs.
		/// </summary>
		private System.IO.StreamWriter SavingFile;
		/// <summary>
		/// Null while saving; the parsed key and value pairs while reading.
		/// </summary>
		private System.Collections.Generic.Dictionary<string, string> ReadTags;

		/// <summary>
		/// Saving (ReadTags null), writes Value under Key and returns it; reading, returns the
		/// value read under Key, or Value when the file has none. So AllTags serves both ways.
		/// </summary>
		private string Tag(string Key, string Value)
		{
			if (ReadTags == null)
			{
				// Each line ends in "\r\n" whatever the platform; ReadAllLines in ReadData accepts
				// it.
				SavingFile.Write("<" + Key + ">" + Value + "</>\r\n");
			}
			else if (ReadTags.ContainsKey(Key))
			{
				return ReadTags[Key];
			}
			return Value;
		}

		private double Tag(string Key, double Value)
		{
			// The "R" format with the invariant culture writes a point and enough digits that
			// parsing gives back the same double.
			string Text = Tag(Key, Value.ToString("R", System.Globalization.CultureInfo.InvariantCulture));
			// While saving the given value is returned unchanged; while reading, text that is not
			// a number makes double.Parse throw FormatException.
			return ReadTags == null ? Value : double.Parse(Text, System.Globalization.CultureInfo.InvariantCulture);
		}

		private int Tag(string Key, int Value)
		{
			// Passes through the double overload, and the cast on reading truncates: a file value
			// "2.7" becomes 2.
			return (int)Tag(Key, (double)Value);
		}

		private bool Tag(string Key, bool Value)
		{
			// Saved as bool.ToString, "True" or "False"; on reading only text equal to "True" in
			// that exact case gives true, so "true" reads as false.
			return Tag(Key, Value.ToString()) == bool.TrueString;
		}

		private void Tag(string Key, FontClass X)
		{
			X.FontName = Tag(Key + "_FontName", X.FontName);
			X.Size = Tag(Key + "_Size", X.Size);
			X.Bold = Tag(Key + "_Bold", X.Bold);
			X.Italic = Tag(Key + "_Italic", X.Italic);
			X.Underline = Tag(Key + "_Underline", X.Underline);
			X.Strikeout = Tag(Key + "_Strikeout", X.Strikeout);
			X.Color = Tag(Key + "_Color", X.Color);
		}

		/// <summary>
		/// The text is kept as entered, since the table shows it and the graphs read it.
		/// </summary>
		private void Tag(string Key, CostValue X)
		{
			// Result goes under the bare key and the text under Key_Text.
			X.Result = Tag(Key, X.Result);
			X.Text = Tag(Key + "_Text", X.Text);
		}

		private void Tag(string Key, EnergyValue X)
		{
			X.Result = Tag(Key, X.Result);
			X.Text = Tag(Key + "_Text", X.Text);
		}

		/// <summary>
		/// Each part gets its own key built on the prefix: for Key "Saving_Heat_2" the cost is
		/// written as Saving_Heat_2_Cost and its text as Saving_Heat_2_Cost_Text.
		/// </summary>
		private void Tag(string Key, Saving X)
		{
			X.InputType = Tag(Key + "_InputType", X.InputType);
			X.PowerInputType = Tag(Key + "_PowerInputType", X.PowerInputType);
			X.Index = Tag(Key + "_Index", X.Index);
			X.PowerIndex = Tag(Key + "_PowerIndex", X.PowerIndex);
			X.Price = Tag(Key + "_Price", X.Price);
			X.PowerPrice = Tag(Key + "_PowerPrice", X.PowerPrice);
			Tag(Key + "_Cost", X.Cost);
			Tag(Key + "_Energy", X.Energy);
			Tag(Key + "_Cost_After", X.Cost_After);
			Tag(Key + "_Energy_After", X.Energy_After);
			Tag(Key + "_PowerCost", X.PowerCost);
			Tag(Key + "_Power", X.Power);
			Tag(Key + "_PowerCost_After", X.PowerCost_After);
			Tag(Key + "_Power_After", X.Power_After);
		}

		/// <summary>
		/// SpecialMulti and SpecialMulti_Water are saved under their own prefixes, so the water
		/// savings keep their own settings.
		/// </summary>
		private void Tag(string Key, Special_Multiplicator_class X)
		{
			X.Sort_Savingcost = Tag(Key + "_Sort_Savingcost", X.Sort_Savingcost);
			X.Sort_Savingcost_Index = Tag(Key + "_Sort_Savingcost_Index", X.Sort_Savingcost_Index);
			X.Sort_Energy = Tag(Key + "_Sort_Energy", X.Sort_Energy);
			X.Sort_Energy_Index = Tag(Key + "_Sort_Energy_Index", X.Sort_Energy_Index);
			X.Sort_Investment = Tag(Key + "_Sort_Investment", X.Sort_Investment);
			X.Sort_Investment_Index = Tag(Key + "_Sort_Investment_Index", X.Sort_Investment_Index);
			X.Sort_Powercost = Tag(Key + "_Sort_Powercost", X.Sort_Powercost);
			X.Sort_Powercost_Index = Tag(Key + "_Sort_Powercost_Index", X.Sort_Powercost_Index);
			X.Sort_Power = Tag(Key + "_Sort_Power", X.Sort_Power);
			X.Sort_Power_Index = Tag(Key + "_Sort_Power_Index", X.Sort_Power_Index);
			X.Sort_Water = Tag(Key + "_Sort_Water", X.Sort_Water);
			X.Sort_Water_Index = Tag(Key + "_Sort_Water_Index", X.Sort_Water_Index);
			X.Enabled_1 = Tag(Key + "_Enabled_1", X.Enabled_1);
			X.Name_1 = Tag(Key + "_Name_1", X.Name_1);
			X.Value_1 = Tag(Key + "_Value_1", X.Value_1);
			X.Enabled_2 = Tag(Key + "_Enabled_2", X.Enabled_2);
			X.Name_2 = Tag(Key + "_Name_2", X.Name_2);
			X.Value_2 = Tag(Key + "_Value_2", X.Value_2);
			X.Calc_Time = Tag(Key + "_Calc_Time", X.Calc_Time);
			X.Calc_Rent = Tag(Key + "_Calc_Rent", X.Calc_Rent);
			X.AreaOfBuilding = Tag(Key + "_AreaOfBuilding", X.AreaOfBuilding);
		}

		private void Tag(string Key, SubViewClass X)
		{
			X.Standard = Tag(Key + "_Standard", X.Standard);
			Tag(Key + "_font", X.font);
			X.X = Tag(Key + "_X", X.X);
			X.Y = Tag(Key + "_Y", X.Y);
			X.AutoScale = Tag(Key + "_AutoScale", X.AutoScale);
			X.ShowEnergy = Tag(Key + "_ShowEnergy", X.ShowEnergy);
			X.ClearNotEnabled = Tag(Key + "_ClearNotEnabled", X.ClearNotEnabled);
			X.ScaleMax = Tag(Key + "_ScaleMax", X.ScaleMax);
			X.ScaleGrid1 = Tag(Key + "_ScaleGrid1", X.ScaleGrid1);
			X.ScaleGrid2 = Tag(Key + "_ScaleGrid2", X.ScaleGrid2);
		}

		/// <summary>
		/// Serves Curvetype.Std and each Curvetype.Correction entry saved per measure.
		/// </summary>
		private void Tag(string Key, CorrectionType X)
		{
			X.Activated = Tag(Key + "_Activated", X.Activated);
			X.Enabled = Tag(Key + "_Enabled", X.Enabled);
			X.WriteName = Tag(Key + "_WriteName", X.WriteName);
			X.WriteNo = Tag(Key + "_WriteNo", X.WriteNo);
			X.WriteRent = Tag(Key + "_WriteRent", X.WriteRent);
			X.FontColor = Tag(Key + "_FontColor", X.FontColor);
			Tag(Key + "_Font", X.Font);
			X.LineType = Tag(Key + "_LineType", X.LineType);
			X.LineColor = Tag(Key + "_LineColor", X.LineColor);
			X.LineWidth = Tag(Key + "_LineWidth", X.LineWidth);
			X.PointType = Tag(Key + "_PointType", X.PointType);
			X.PointSize = Tag(Key + "_PointSize", X.PointSize);
			X.PointColor = Tag(Key + "_PointColor", X.PointColor);
			X.PointLineWidth = Tag(Key + "_PointLineWidth", X.PointLineWidth);
			X.PointLineColor = Tag(Key + "_PointLineColor", X.PointLineColor);
			X.dX = Tag(Key + "_dX", X.dX);
			X.dY = Tag(Key + "_dY", X.dY);
		}

		private void Tag(string Key, Extraline X)
		{
			X.Width = Tag(Key + "_Width", X.Width);
			X.Type = Tag(Key + "_Type", X.Type);
			X.Snap = Tag(Key + "_Snap", X.Snap);
			X.Color = Tag(Key + "_Color", X.Color);
			X.Enable = Tag(Key + "_Enable", X.Enable);
			X.Fullline = Tag(Key + "_Fullline", X.Fullline);
			X.Investment = Tag(Key + "_Investment", X.Investment);
			X.Saving = Tag(Key + "_Saving", X.Saving);
			X.Value = Tag(Key + "_Value", X.Value);
		}

		/// <summary>
		/// The one list of a project file's tags, for SaveData and ReadData alike. The counts come
		/// before the lines and measures that they count.
		/// </summary>
		private void AllTags()
		{
			// Order matters for reading only where a count bounds a loop; elsewhere each tag is
			// looked up by name.
			Name = Tag("Project", Name);
			Currency = Tag("Currency", Currency);
			TIME_0 = Tag("TIME_0", TIME_0);
			TIME_1 = Tag("TIME_1", TIME_1);
			TIME_2 = Tag("TIME_2", TIME_2);

			DemandRentAuto = Tag("DemandRentAuto", DemandRentAuto);
			BuildingValue = Tag("BuildingValue", BuildingValue);
			Rental_increase = Tag("Rental_increase", Rental_increase);
			DemandRent = Tag("DemandRent", DemandRent);
			InflationRate = Tag("InflationRate", InflationRate);
			EnergyPriceIncrease = Tag("EnergyPriceIncrease", EnergyPriceIncrease);
			HeatPriceIncrease = Tag("HeatPriceIncrease", HeatPriceIncrease);
			ElPriceIncrease = Tag("ElPriceIncrease", ElPriceIncrease);
			CoolPriceIncrease = Tag("CoolPriceIncrease", CoolPriceIncrease);
			WaterPriceIncrease = Tag("WaterPriceIncrease", WaterPriceIncrease);
			CostPriceIncrease = Tag("CostPriceIncrease", CostPriceIncrease);

			CoolEnabled = Tag("CoolEnabled", CoolEnabled);
			PowerEnabled = Tag("PowerEnabled", PowerEnabled);
			WaterEnabled = Tag("WaterEnabled", WaterEnabled);
			SplitElEnabled = Tag("SplitElEnabled", SplitElEnabled);
			Energy_As_Input = Tag("Energy_As_Input", Energy_As_Input);

			Price_Heat = Tag("Price_Heat", Price_Heat);
			Price_Water = Tag("Price_Water", Price_Water);
			Price_El = Tag("Price_El", Price_El);
			Price_Cool = Tag("Price_Cool", Price_Cool);
			PowerPrice_Compexity = Tag("PowerPrice_Compexity", PowerPrice_Compexity);
			PowerPrice_System = Tag("PowerPrice_System", PowerPrice_System);
			// Keys run PowerPrice_Heat_0 to PowerPrice_Heat_5, and likewise for the other three
			// tables.
			for (int i = 0; i <= 5; i++)
			{
				PowerPrice_Heat[i] = Tag("PowerPrice_Heat_" + i, PowerPrice_Heat[i]);
				PowerPrice_Water[i] = Tag("PowerPrice_Water_" + i, PowerPrice_Water[i]);
				PowerPrice_El[i] = Tag("PowerPrice_El_" + i, PowerPrice_El[i]);
				PowerPrice_Cool[i] = Tag("PowerPrice_Cool_" + i, PowerPrice_Cool[i]);
			}

			Property_Three = Tag("Property_Three", Property_Three);
			BeforeAfter_Three = Tag("BeforeAfter_Three", BeforeAfter_Three);
			CurveToTexLine = Tag("CurveToTexLine", CurveToTexLine);
			TextInAlineDist = Tag("TextInAlineDist", TextInAlineDist);
			TextInAlineDist_Factor = Tag("TextInAlineDist_Factor", TextInAlineDist_Factor);
			ScaleOf_PropertyValue.IndexMode = Tag("ScaleOf_PropertyValue_IndexMode", ScaleOf_PropertyValue.IndexMode);
			ScaleOf_BeforeAfter.Cost.IndexMode = Tag("ScaleOf_BeforeAfter_Cost_IndexMode", ScaleOf_BeforeAfter.Cost.IndexMode);
			ScaleOf_BeforeAfter.Energy.IndexMode = Tag("ScaleOf_BeforeAfter_Energy_IndexMode", ScaleOf_BeforeAfter.Energy.IndexMode);

			FileNameOnGraph = (byte)Tag("FileNameOnGraph", FileNameOnGraph);
			FullFileNameOnGraph = (byte)Tag("FullFileNameOnGraph", FullFileNameOnGraph);
			FileNameOnGraph_X_1 = Tag("FileNameOnGraph_X_1", FileNameOnGraph_X_1);
			FileNameOnGraph_X_2 = Tag("FileNameOnGraph_X_2", FileNameOnGraph_X_2);
			FileNameOnGraph_X_3 = Tag("FileNameOnGraph_X_3", FileNameOnGraph_X_3);
			FileNameOnGraph_Y_1 = Tag("FileNameOnGraph_Y_1", FileNameOnGraph_Y_1);
			FileNameOnGraph_Y_2 = Tag("FileNameOnGraph_Y_2", FileNameOnGraph_Y_2);
			FileNameOnGraph_Y_3 = Tag("FileNameOnGraph_Y_3", FileNameOnGraph_Y_3);
			DateOnGraph = (byte)Tag("DateOnGraph", DateOnGraph);
			DateOnGraph_X_1 = Tag("DateOnGraph_X_1", DateOnGraph_X_1);
			DateOnGraph_X_2 = Tag("DateOnGraph_X_2", DateOnGraph_X_2);
			DateOnGraph_X_3 = Tag("DateOnGraph_X_3", DateOnGraph_X_3);
			DateOnGraph_Y_1 = Tag("DateOnGraph_Y_1", DateOnGraph_Y_1);
			DateOnGraph_Y_2 = Tag("DateOnGraph_Y_2", DateOnGraph_Y_2);
			DateOnGraph_Y_3 = Tag("DateOnGraph_Y_3", DateOnGraph_Y_3);
			TextOnGraph = (byte)Tag("TextOnGraph", TextOnGraph);
			TextOnGraph_Text = Tag("TextOnGraph_Text", TextOnGraph_Text);
			TextOnGraph_X_1 = Tag("TextOnGraph_X_1", TextOnGraph_X_1);
			TextOnGraph_X_2 = Tag("TextOnGraph_X_2", TextOnGraph_X_2);
			TextOnGraph_X_3 = Tag("TextOnGraph_X_3", TextOnGraph_X_3);
			TextOnGraph_Y_1 = Tag("TextOnGraph_Y_1", TextOnGraph_Y_1);
			TextOnGraph_Y_2 = Tag("TextOnGraph_Y_2", TextOnGraph_Y_2);
			TextOnGraph_Y_3 = Tag("TextOnGraph_Y_3", TextOnGraph_Y_3);

			Tag("SpecialMulti", SpecialMulti);
			Tag("SpecialMulti_Water", SpecialMulti_Water);

			Tag("View_Header", View.Header);
			Tag("View_Saving", View.Saving);
			Tag("View_Investment", View.Investment);
			Tag("View_BeforeAfter", View.BeforeAfter);
			Tag("View_BeforeAfterCost", View.BeforeAfterCost);
			Tag("View_BeforeAfterCat", View.BeforeAfterCat);
			Tag("View_Property", View.Property);
			Tag("View_PropertyCat", View.PropertyCat);

			Tag("Curvetype_Std", Curvetype.Std);
			Tag("Extraline_1", Extraline_1);
			Tag("Extraline_2", Extraline_2);

			Finance.Method = Tag("Finance_Method", Finance.Method);
			Finance.Required_rate_of_return = Tag("Finance_Required_rate_of_return", Finance.Required_rate_of_return);
			Finance.Operating_Net_GrowingCoef = Tag("Finance_Operating_Net_GrowingCoef", Finance.Operating_Net_GrowingCoef);
			Finance.Net_Capitalization_Factor = Tag("Finance_Net_Capitalization_Factor", Finance.Net_Capitalization_Factor);
			// The WACC keys carry no Finance_ prefix; a file must use these names, case aside.
			Finance.WACC.Capital_Equity = Tag("WACC_Capital_Equity", Finance.WACC.Capital_Equity);
			Finance.WACC.Capital_Dept = Tag("WACC_Capital_Dept", Finance.WACC.Capital_Dept);
			Finance.WACC.CostOf_Equity = Tag("WACC_CostOf_Equity", Finance.WACC.CostOf_Equity);
			Finance.WACC.CostOf_Dept = Tag("WACC_CostOf_Dept", Finance.WACC.CostOf_Dept);
			Finance.WACC.Taxes = Tag("WACC_Taxes", Finance.WACC.Taxes);

			// R is the same object as StoredRenteLines, so reading through R fills the project's
			// rent lines.
			RentLinesStored R = StoredRenteLines;
			Tag("RentLines_Font", R.Font);
			R.Style = Tag("RentLines_Style", R.Style);
			R.No = Tag("RentLines_No", R.No);
			R.DemandRent = Tag("RentLines_DemandRent", R.DemandRent);
			R.MaxX = Tag("RentLines_MaxX", R.MaxX);
			R.MaxY = Tag("RentLines_MaxY", R.MaxY);
			R.Show_LabelCorrection = Tag("RentLines_Show_LabelCorrection", R.Show_LabelCorrection);
			// Read before the loop, so a file's count decides how many lines are read.
			R.NoOfRentLines = Tag("RentLines_NoOfRentLines", R.NoOfRentLines);
			for (int i = 0; i <= R.NoOfRentLines; i++)
			{
				string Key = "RentLine_" + i;
				R.Line[i].No = Tag(Key + "_No", R.Line[i].No);
				R.Line[i].Width = Tag(Key + "_Width", R.Line[i].Width);
				R.Line[i].Enable = Tag(Key + "_Enable", R.Line[i].Enable);
				R.Line[i].Demand = Tag(Key + "_Demand", R.Line[i].Demand);
				R.Line[i].DrawText = Tag(Key + "_DrawText", R.Line[i].DrawText);
				R.Line[i].Color = Tag(Key + "_Color", R.Line[i].Color);
				R.Line[i].Rent = Tag(Key + "_Rent", R.Line[i].Rent);
				R.Line[i].Label_dX = Tag(Key + "_Label_dX", R.Line[i].Label_dX);
				R.Line[i].Label_dY = Tag(Key + "_Label_dY", R.Line[i].Label_dY);
			}

			// Slot 0 holds the present state; 1..NoMeasures the measures.
			NoMeasures = Tag("NoMeasures", NoMeasures);
			NoMeasures_Part = Tag("NoMeasures_Part", NoMeasures_Part);
			for (int i = 0; i <= NoMeasures; i++)
			{
				MeasureName[i] = Tag("MeasureName_" + i, MeasureName[i]);
				MeasureNo[i] = Tag("MeasureNo_" + i, MeasureNo[i]);
				Enabled[i] = Tag("Enabled_" + i, Enabled[i]);
				FixPlace[i] = Tag("FixPlace_" + i, FixPlace[i]);
				FixPlaceNr[i] = Tag("FixPlaceNr_" + i, FixPlaceNr[i]);
				LifeTime[i] = Tag("LifeTime_" + i, LifeTime[i]);
				// MaintenancePart is the only LCC input kept in the file; the rest of LCC is set
				// by SetResultat.
				LCC[i].MaintenancePart = Tag("MaintenancePart_" + i, LCC[i].MaintenancePart);
				Text_dx[i] = Tag("Text_dx_" + i, Text_dx[i]);
				Text_dy[i] = Tag("Text_dy_" + i, Text_dy[i]);
				Text_dxdy_auto[i] = Tag("Text_dxdy_auto_" + i, Text_dxdy_auto[i]);
				Tag("Investment_" + i, Investment[i]);
				Tag("Saving_Heat_" + i, Saving_Heat[i]);
				Tag("Saving_El_" + i, Saving_El[i]);
				Tag("Saving_El_Int_" + i, Saving_El_Int[i]);
				Tag("Saving_Water_" + i, Saving_Water[i]);
				Tag("Saving_Cool_" + i, Saving_Cool[i]);
				Tag("Saving_Aux_Cost_" + i, Saving_Aux_Cost[i]);
				Tag("Saving_Aux_Cost_After_" + i, Saving_Aux_Cost_After[i]);
				Tag("Saving_Aux_PowerCost_" + i, Saving_Aux_PowerCost[i]);
				Tag("Saving_Aux_PowerCost_After_" + i, Saving_Aux_PowerCost_After[i]);
				// Curvetype.Correction must hold an entry for every slot up to NoMeasures.
				Tag("Curvetype_" + i, Curvetype.Correction[i]);
			}
		}

		/// <summary>
		/// A report file holds the line "&lt;report-text&gt;", which File &gt; Load refuses, then one
		/// "&lt;field&gt;value&lt;/&gt;" line for each of report's fields, in Report.CopyOf's order.
		/// </summary>
		static readonly string[] ReportFields = { "property", "propertyowner", "konsults", "buildyear", "typical_using", "description", "indoorclimate", "airquality", "sound_light", "districtheat", "ventilation", "cooling", "groundheat", "controlling", "specenergy_All", "specenergy_FE", "specenergy_HE", "specenergy_HEL", "specenergy_VE", "specenergy_CO", "description_spec", "description_end", "picture_1", "picture_2", "version", "Building_construction_1", "Building_construction_2", "Heating_system", "HVAC_system", "Equipment", "Other_system", "Energy_use" };

		/// <summary>
		/// Line breaks in a value are written as "$LB$", as the report form's UnCondinatio does, so
		/// each value stays on its line. False when the file cannot be written.
		/// </summary>
		public bool SaveReportData(string FileName)
		{
			try
			{
				using (System.IO.StreamWriter Writer = new System.IO.StreamWriter(FileName))
				{
					// The header line marks the file as a report; ReadReportData refuses files
					// without it.
					Writer.Write("<report-text>\r\n");
					foreach (string Field in ReportFields)
					{
						// Each name is looked up as a public field of Report; a name without such
						// a field throws, which the catch turns into false. A null field is
						// written as empty.
						string Value = (string)typeof(Report).GetField(Field).GetValue(report) ?? "";
						// CRLF is replaced first so it becomes one marker: "a\r\nb" gives
						// "a$LB$b", where replacing "\r" first would give two markers.
						Value = Value.Replace("\r\n", "$LB$").Replace("\r", "$LB$").Replace("\n", "$LB$");
						Writer.Write("<" + Field + ">" + Value + "</>\r\n");
					}
				}
				// Reached only after the using block has closed the writer, so true means the
				// whole file was written.
				return true;
			}
			catch (Exception)
			{
				// Any failure, such as a path that cannot be opened, gives false; a file already
				// begun may be left partly written.
				return false;
			}
		}

		/// <summary>
		/// False, with report unchanged, for a file that cannot be read or holds no "&lt;report-text&gt;".
		/// Fields the file does not name keep their values; the form's Condinatio expands "$LB$".
		/// </summary>
		public bool ReadReportData(string FileName)
		{
			string Text;
			try
			{
				// A file that cannot be read gives false before report is touched.
				Text = System.IO.File.ReadAllText(FileName);
			}
			catch (Exception)
			{
				return false;
			}
			// The header may stand on any line; only its presence is checked.
			if (!Text.Contains("<report-text>")) return false;
			// Splitting on both CRLF and LF reads files with either line ending.
			foreach (string Line in Text.Split(new string[] { "\r\n", "\n" }, StringSplitOptions.None))
			{
				int End = Line.IndexOf('>');
				// Lines that are not "<name>value</>" with a name from ReportFields are skipped,
				// the header among them, as it lacks the "</>" end.
				if (!Line.StartsWith("<") || End < 0 || !Line.EndsWith("</>") || Array.IndexOf(ReportFields, Line.Substring(1, End - 1)) < 0) continue;
				// The value is stored as it stands, "$LB$" markers included.
				typeof(Report).GetField(Line.Substring(1, End - 1)).SetValue(report, Line.Substring(End + 1, Line.Length - End - 4));
			}
			// True even when no line matched a field.
			return true;
		}

		/// <summary>
		/// Like SetPrice, the entered price divided by 1000 becomes each saving's PowerPrice.
		/// </summary>
		public void SetPowerPrice(double Price_Heat_, double Price_El_, double Price_Water_, double Price_Cool_)
		{
			// Runs over all 1001 slots, unlike SetPriceInt; the project's PowerPrice tables read
			// by CostPerPower are not changed.
			for (int i = 0; i <= 1000; i++)
			{
				Saving_Heat[i].PowerPrice = Price_Heat_ / 1000.0;
				Saving_El[i].PowerPrice = Price_El_ / 1000.0;
				Saving_El_Int[i].PowerPrice = Price_El_ / 1000.0;
				Saving_Water[i].PowerPrice = Price_Water_ / 1000.0;
				Saving_Cool[i].PowerPrice = Price_Cool_ / 1000.0;
			}
		}

		public void SetSp()
		{
			// Covers every slot, so it must follow allocation in Reset.
			for (int k = 0; k <= 1000; k++)
			{
				Saving_Total[k].SetSp(SpecialMulti);

				//New for 13 011
				Saving_Total_Energy[k].SetSp(SpecialMulti);
				Saving_Total_Power[k].SetSp(SpecialMulti);

				Saving_Heat[k].SetSp(SpecialMulti);
				Saving_El[k].SetSp(SpecialMulti);
				Saving_El_Int[k].SetSp(SpecialMulti);
				// The water savings alone take SpecialMulti_Water.
				Saving_Water[k].SetSp(SpecialMulti_Water);
				Saving_Cool[k].SetSp(SpecialMulti);
				Saving_Aux_Cost[k].SetSp(SpecialMulti);
				Saving_Aux_Cost_After[k].SetSp(SpecialMulti);
				Saving_Aux_PowerCost[k].SetSp(SpecialMulti);
				Saving_Aux_PowerCost_After[k].SetSp(SpecialMulti);
				Investment[k].SetSp(SpecialMulti);
				Result[k].SetSp(SpecialMulti);
				LCC[k].SetSp(SpecialMulti);
			}
			Start_Consumption_Heat.SetSp(SpecialMulti);
			Start_Consumption_Cool.SetSp(SpecialMulti);
			Start_Consumption_Electric.SetSp(SpecialMulti);
			Start_Consumption_Water.SetSp(SpecialMulti);
			Start_Consumption_Electric_Int.SetSp(SpecialMulti);
			Start_Consumption_Aux.SetSp(SpecialMulti);

			Start_Power_Heat.SetSp(SpecialMulti);
			Start_Power_Cool.SetSp(SpecialMulti);
			Start_Power_Electric.SetSp(SpecialMulti);
			Start_Power_Water.SetSp(SpecialMulti);
			Start_Power_Electric_Int.SetSp(SpecialMulti);
			Start_Power_Aux.SetSp(SpecialMulti);


			Finance.SP = SpecialMulti;

		}


		// Set a measure to zero!!!!!!!!!!!!!!!!!!!!!!!!!!
		public void ClearResult(int No)
		{
			// Clears the results held in slot No's objects and resets its LCC; Result[No] and the
			// inputs such as name and lifetime stay. SetNumber clears slots 999 and 1000 this way
			// because AddResult adds into them.
			Investment[No].ClearResult();

			Saving_Heat[No].ClearResult();

			Saving_El[No].ClearResult();

			Saving_El_Int[No].ClearResult();

			Saving_Water[No].ClearResult();

			Saving_Cool[No].ClearResult();


			Saving_Aux_Cost[No].ClearResult();
			Saving_Aux_Cost_After[No].ClearResult();
			Saving_Aux_PowerCost[No].ClearResult();
			Saving_Aux_PowerCost_After[No].ClearResult();

			Saving_Total[No].ClearResult();
			Saving_Total_Energy[No].ClearResult();
			Saving_Total_Power[No].ClearResult();


			LCC[No].Reset();
		}

		/// <summary>
		/// Refreshes only the texts of the total and result values of one slot, not those of the
		/// carriers.
		/// </summary>
		public void Set_Text_Total(int No)
		{
			Result[No].Set_Text();
			Saving_Total[No].Set_Text();
			Saving_Total_Energy[No].Set_Text();
			Saving_Total_Power[No].Set_Text();
			LCC[No].Set_Text();
		}

		public void Set_AllText(int No)
		{
			Result[No].Set_Text();
			Saving_Total[No].Set_Text();
			Saving_Total_Energy[No].Set_Text();
			Saving_Total_Power[No].Set_Text();
			Investment[No].Set_Text();
			Saving_Heat[No].Set_Text();
			Saving_El[No].Set_Text();
			Saving_El_Int[No].Set_Text();
			Saving_Water[No].Set_Text();
			Saving_Cool[No].Set_Text();
			Saving_Aux_Cost[No].Set_Text();
			Saving_Aux_Cost_After[No].Set_Text();
			Saving_Total[No].Set_Text();
			LCC[No].Set_Text();
		}

		public void Set_Text()
		{
			// Measures 0 to NoMeasures and the totals 999 and 1000; slot 998 is left as it is.
			for (int i = 0; i <= this.NoMeasures; i++)
				Set_AllText(i);
			Set_AllText(999);
			Set_AllText(1000);
		}

		public void Set_Text_Investment()
		{
			for (int i = 0; i <= this.NoMeasures; i++)
				Investment[i].Set_Text();
			Investment[0].Set_Text();
			Investment[999].Set_Text();
			Investment[1000].Set_Text();
		}




		/// <summary>
		/// Clears display text only; DeleteMeasure pairs it with ClearResult on the slot it frees.
		/// </summary>
		public void ClearText(int No)
		{
			Investment[No].ClearText();
			Saving_Heat[No].ClearText();
			Saving_El[No].ClearText();
			Saving_El_Int[No].ClearText();
			Saving_Water[No].ClearText();
			Saving_Cool[No].ClearText();
			Saving_Aux_Cost[No].ClearText();
			Saving_Aux_Cost_After[No].ClearText();
			Saving_Total[No].ClearText();
			Saving_Total_Power[No].ClearText();
			Saving_Total_Energy[No].ClearText();
			Saving_Total[No].ClearText();
		}

		/// <summary>
		/// Returns its argument unchanged.
		/// </summary>
		public double cdbl(double Value)
		{
			double cdbl_ = default(double);
			double X;
			X = Value;
			cdbl_ = X;
			return cdbl_;
		}

		/// <summary>
		/// Power cost saved when the level falls from LevelBefore to LevelAfter, LevelBefore being
		/// the given after-level plus the saving. The fee branch prices each saved unit by the band
		/// it lies in; the fixed-charge branch yields the difference between the charges of the two
		/// bands. PowerPrice[4] is taken as the lower and [5] as the upper band limit.
		/// </summary>
		public double CostPerPower(double[] PowerPrice, double LevelAfter_in, double Saving_in)
		{
			double CostPerPower_ = default(double);
			double LevelAfter;
			double Saving;
			double LevelBefore;
			double res;

			// Both inputs are divided by 1000 before being compared with the band limits, so a
			// level of 150000 passed in is compared as 150. EnergyPerCost does no such division.
			LevelAfter = LevelAfter_in / 1000.0;
			Saving = Saving_in / 1000.0;

			LevelBefore = LevelAfter + Saving;

			res = 0.0;

			// Fee branch. Example with complexity 2, PowerPrice[4] 100, [1] 10 and [2] 20:
			// LevelAfter_in 80000 and Saving_in 70000 give levels 80 and 150, so (150 - 100) × 20
			// + (100 - 80) × 10 = 1200.
			if (PowerPrice_System == 0) // The fee system--------------------------
			{
				if (PowerPrice_Compexity == 3)
				{
					// The tests put a strict < on the limit, so a level exactly equal to a limit
					// counts in the lower band.
					if (PowerPrice[5] < LevelBefore)
					{
						if (PowerPrice[5] < LevelAfter)
						{
							res = Saving * PowerPrice[3];
						}
						else
						{
							// Here the saving spans all three bands, from above [5] down to at or
							// below [4].
							if (LevelAfter <= PowerPrice[4])
							{
								res = (LevelBefore - PowerPrice[5]) * PowerPrice[3];
								res = res + (PowerPrice[5] - PowerPrice[4]) * PowerPrice[2];
								res = res + (PowerPrice[4] - LevelAfter) * PowerPrice[1];
							}
							else
							{
								res = (LevelBefore - PowerPrice[5]) * PowerPrice[3];
								res = res + (PowerPrice[5] - LevelAfter) * PowerPrice[2];
							}
						}
					}
					else
					{
						// A before-level at or below [5]: only the two lower bands can be crossed.
						if (PowerPrice[4] < LevelBefore)
						{
							if (PowerPrice[4] < LevelAfter)
							{
								res = Saving * PowerPrice[2];
							}
							else
							{
								res = (LevelBefore - PowerPrice[4]) * PowerPrice[2];
								res = res + (PowerPrice[4] - LevelAfter) * PowerPrice[1];
							}
						}
						else
						{
							res = Saving * PowerPrice[1];
						}
					}
				}
				else if (PowerPrice_Compexity == 2)
				{
					if (PowerPrice[4] < LevelBefore)
					{
						if (PowerPrice[4] < LevelAfter)
						{
							res = Saving * PowerPrice[2];
						}
						else
						{
							res = (LevelBefore - PowerPrice[4]) * PowerPrice[2];
							res = res + (PowerPrice[4] - LevelAfter) * PowerPrice[1];
						}
					}
					else
					{
						res = Saving * PowerPrice[1];
					}
				}
				else
				{
					// Complexity 1 or any other value: one band priced at [1].
					res = Saving * PowerPrice[1];
				}
			}
			else // Fixed  charge specific---------------------------------------
			{
				// Fixed-charge branch: the size of the saving is not used, only the band each
				// level lies in. With complexity 3, a before-level above [5] and an after-level
				// between [4] and [5] give [3] - [2], an after-level at or below [4] gives [3] -
				// [1], and staying in one band gives 0.
				if (PowerPrice_Compexity == 3)
				{
					if (PowerPrice[5] < LevelBefore)
					{
						if (PowerPrice[5] < LevelAfter)
						{
							res = 0;
						}
						else
						{
							if (PowerPrice[4] < LevelAfter)
							{
								res = PowerPrice[3] - PowerPrice[2];
							}
							else
							{
								res = PowerPrice[3] - PowerPrice[1];
							}
						}
					}
					else
					{
						if (PowerPrice[4] < LevelBefore)
						{
							if (PowerPrice[4] < LevelAfter)
							{
								res = 0;
							}
							else
							{
								res = PowerPrice[2] - PowerPrice[1];
							}
						}
						else
						{
							res = 0;
						}
					}
				}
				else if (PowerPrice_Compexity == 2)
				{
					if (PowerPrice[4] < LevelBefore)
					{
						if (PowerPrice[4] < LevelAfter)
						{
							res = 0;
						}
						else
						{
							res = PowerPrice[2] - PowerPrice[1];
						}
					}
					else
					{
						res = 0;
					}
				}
				else
				{
					// With one band no level can change band, so the fixed-charge saving is 0.
					res = 0;
				}
			}
			CostPerPower_ = res;
			return CostPerPower_;
		}

		/// <summary>
		/// Divides a saving by band prices, the reverse of CostPerPower's fee branch, with
		/// LevelBefore and Saving used as given, not divided by 1000. A price below 1E-12
		/// contributes 0 instead of a division. Example with complexity 1 and PowerPrice[1] 10: a
		/// saving of 50 gives 5.
		/// </summary>
		public double EnergyPerCost(double[] PowerPrice, double LevelBefore, double Saving)
		{
			double EnergyPerCost_ = default(double);
			if (PowerPrice_System == 0) // The fee system--------------------------
			{
				if (PowerPrice_Compexity == 3)
				{
					if (PowerPrice[5] < LevelBefore)
					{
						if (PowerPrice[5] < LevelBefore - Saving)
						{
							if (PowerPrice[3] < 0.000000000001)
							{
								EnergyPerCost_ = 0;
							}
							else
							{
								EnergyPerCost_ = Saving / PowerPrice[3];
							}
						}
						else if (PowerPrice[4] < LevelBefore - Saving)
						{
							if (PowerPrice[3] < 0.000000000001)
							{
								EnergyPerCost_ = 0;
							}
							else
							{
								EnergyPerCost_ = (LevelBefore - PowerPrice[5]) / PowerPrice[3];
							}
							if (PowerPrice[2] > 0.000000000001)
							{
								EnergyPerCost_ = EnergyPerCost_ + (PowerPrice[5] - PowerPrice[4]) / PowerPrice[2];
							}

							if (PowerPrice[1] > 0.000000000001)
							{
								// Saving - LevelBefore + [4] equals [4] minus the after-level, the
								// part of the saving below the lower limit.
								EnergyPerCost_ = EnergyPerCost_ + (Saving - LevelBefore + PowerPrice[4]) / PowerPrice[1];
							}
						}
						else
						{
							if (PowerPrice[3] < 0.000000000001)
							{
								EnergyPerCost_ = 0;
							}
							else
							{
								EnergyPerCost_ = (LevelBefore - PowerPrice[5]) / PowerPrice[3];
							}
							if (PowerPrice[2] > 0.000000000001)
							{
								EnergyPerCost_ = EnergyPerCost_ + (Saving - LevelBefore + PowerPrice[5]) / PowerPrice[2];
							}
						}
					}
					else if (PowerPrice[4] < LevelBefore)
					{
						if (PowerPrice[4] < LevelBefore - Saving)
						{
							if (PowerPrice[2] < 0.000000000001)
							{
								EnergyPerCost_ = 0;
							}
							else
							{
								EnergyPerCost_ = Saving / PowerPrice[2];
							}
						}
						else
						{
							if (PowerPrice[2] < 0.000000000001)
							{
								EnergyPerCost_ = 0;
							}
							else
							{
								EnergyPerCost_ = (LevelBefore - PowerPrice[4]) / PowerPrice[2];
							}
							if (PowerPrice[1] > 0.000000000001)
							{
								EnergyPerCost_ = EnergyPerCost_ + (Saving - LevelBefore + PowerPrice[4]) / PowerPrice[1];
							}
						}
					}
					else
					{
						if (PowerPrice[1] < 0.000000000001)
						{
							EnergyPerCost_ = 0;
						}
						else
						{
							EnergyPerCost_ = Saving / PowerPrice[1];
						}
					}
				}
				else if (PowerPrice_Compexity == 2)
				{
					if (PowerPrice[4] < LevelBefore)
					{
						if (PowerPrice[4] < LevelBefore - Saving)
						{
							if (PowerPrice[2] < 0.000000000001)
							{
								EnergyPerCost_ = 0;
							}
							else
							{
								EnergyPerCost_ = Saving / PowerPrice[2];
							}
						}
						else
						{
							if (PowerPrice[2] < 0.000000000001)
							{
								EnergyPerCost_ = 0;
							}
							else
							{
								EnergyPerCost_ = (LevelBefore - PowerPrice[4]) / PowerPrice[2];
							}
							if (PowerPrice[1] > 0.000000000001)
							{
								EnergyPerCost_ = EnergyPerCost_ + (Saving - LevelBefore + PowerPrice[4]) / PowerPrice[1];
							}
						}
					}
					else
					{
						if (PowerPrice[1] < 0.000000000001)
						{
							EnergyPerCost_ = 0;
						}
						else
						{
							EnergyPerCost_ = Saving / PowerPrice[1];
						}
					}
				}
				else
				{
					if (PowerPrice[1] < 0.000000000001)
					{
						EnergyPerCost_ = 0;
					}
					else
					{
						EnergyPerCost_ = Saving / PowerPrice[1];
					}
				}
			}
			else // Fixed  charge specific---------------------------------------
			{
				// The fixed-charge system yields 0 whatever the inputs.
				EnergyPerCost_ = 0;
			}
			return EnergyPerCost_;
		}

		/// <summary>
		/// X - Y when Y is smaller, else 0, so the result is never negative: SafeSub(8, 5) is 3,
		/// while SafeSub(5, 8) and SafeSub(5, 5) are 0.
		/// </summary>
		public double SafeSub(double X, double Y)
		{
			double SafeSub_ = default(double);
			if (Y < X)
			{
				SafeSub_ = X - Y;
			}
			else
			{
				SafeSub_ = 0;
			}
			return SafeSub_;
		}

		/// <summary>
		/// Moves one carrier's power chain one step: measure No starts from the after-levels of
		/// slot myAddNo. With PowerInputType 0 the measure's PowerCost is the input, the level
		/// passes on unchanged and its Power is set to 0; otherwise Power is the input and the cost
		/// comes from the price bands. Slot 1000 is left holding this step's after-values.
		/// </summary>
		public void CalcPowerOfOne(Saving[] Saving, int No, int myAddNo, bool Valid, double[] PowerPrice)
		{
			if (Valid == true)
			{
				if (Saving[No].PowerInputType == 0)
				{

					Saving[No].PowerCost_After.Result = SafeSub(Saving[myAddNo].PowerCost_After.Result, Saving[No].PowerCost.Result);
					Saving[No].Power_After.Result = Saving[myAddNo].Power_After.Result;

					Saving[No].Power.Result = 0;
				}
				else
				{
					// Example: a previous Power_After of 200000 and a saving of 50000 give 150000,
					// and CostPerPower prices the drop from 200000 to 150000.
					Saving[No].Power_After.Result = SafeSub(Saving[myAddNo].Power_After.Result, Saving[No].Power.Result);

					Saving[No].PowerCost.Result = CostPerPower(PowerPrice, Saving[No].Power_After.Result, Saving[No].Power.Result);
					Saving[No].PowerCost_After.Result = SafeSub(Saving[myAddNo].PowerCost_After.Result, Saving[No].PowerCost.Result);

				}

				// Slot 1000 mirrors each step, so after the last measure it holds the final
				// levels.
				Saving[1000].Power_After.Result = Saving[No].Power_After.Result;
				Saving[1000].PowerCost_After.Result = Saving[No].PowerCost_After.Result;
			}
			else
			{
				// An invalid carrier gets zeros, in slot 1000 too.
				Saving[No].Power.Result = 0;
				Saving[No].PowerCost.Result = 0;
				Saving[No].Power_After.Result = 0;
				Saving[No].PowerCost_After.Result = 0;
				Saving[1000].Power_After.Result = 0;
				Saving[1000].PowerCost_After.Result = 0;
			}
			Saving[No].Power.Set_Text();
			Saving[No].PowerCost.Set_Text();
			Saving[No].Power_After.Set_Text();
			Saving[No].PowerCost_After.Set_Text();


			Saving[1000].Power_After.Set_Text();
			Saving[1000].PowerCost_After.Set_Text();
		}

		/// <summary>
		/// Electricity step when main and internal electricity are split. Unless both parts take
		/// cost as input, each part's level falls by its saving, the combined drop is priced once
		/// on the electricity bands, and the cost is shared by each part's share of the saved
		/// power.
		/// </summary>
		public void CalcPowerOfEl(int No, int myAddNo)
		{
			double Total_Capacity;

			// Both parts with input type 0: levels pass on unchanged and the entered PowerCost
			// values are kept.
			if (Saving_El[No].PowerInputType == 0 && Saving_El_Int[No].PowerInputType == 0)
			{
				Saving_El[No].Power_After.Result = Saving_El[myAddNo].Power_After.Result;
				Saving_El_Int[No].Power_After.Result = Saving_El_Int[myAddNo].Power_After.Result;
			}
			else
			{
				Saving_El[No].Power_After.Result = SafeSub(Saving_El[myAddNo].Power_After.Result, Saving_El[No].Power.Result);
				Saving_El_Int[No].Power_After.Result = SafeSub(Saving_El_Int[myAddNo].Power_After.Result, Saving_El_Int[No].Power.Result);

				double Power_After;
				double Power;

				// Power_After here is the summed after-level of both parts, the LevelAfter given
				// to CostPerPower.
				Power_After = Saving_El[No].Power_After.Result + Saving_El_Int[No].Power_After.Result;

				Power = Saving_El[No].Power.Result + Saving_El_Int[No].Power.Result;


				Total_Capacity = Power;

				// A combined saving at or below 1E-7 gets no cost, which also keeps the division
				// below from running on zero.
				if (Total_Capacity > 0.0000001)//value for static test
				{
					double CostPerTo_kW = CostPerPower(PowerPrice_El, Power_After, Total_Capacity);

					// Example: savings of 30 and 10 with a combined cost of 800 give 600 and 200.
					Saving_El[No].PowerCost.Result = CostPerTo_kW * Saving_El[No].Power.Result / Total_Capacity;
					Saving_El_Int[No].PowerCost.Result = CostPerTo_kW * Saving_El_Int[No].Power.Result / Total_Capacity;

				}
				else
				{
					Saving_El[No].PowerCost.Result = 0;
					Saving_El_Int[No].PowerCost.Result = 0;

				}
			}

			// Both paths end by taking this part's cost from the previous after-cost, floored at 0
			// by SafeSub.
			Saving_El[No].PowerCost_After.Result = SafeSub(Saving_El[myAddNo].PowerCost_After.Result, Saving_El[No].PowerCost.Result);
			Saving_El_Int[No].PowerCost_After.Result = SafeSub(Saving_El_Int[myAddNo].PowerCost_After.Result, Saving_El_Int[No].PowerCost.Result);

			Saving_El[1000].Power_After.Result = Saving_El[No].Power_After.Result;
			Saving_El[1000].PowerCost_After.Result = Saving_El[No].PowerCost_After.Result;
			Saving_El_Int[1000].Power_After.Result = Saving_El_Int[No].Power_After.Result;
			Saving_El_Int[1000].PowerCost_After.Result = Saving_El_Int[No].PowerCost_After.Result;

			Saving_El[No].Power.Set_Text();
			Saving_El[No].PowerCost.Set_Text();
			Saving_El[No].Power_After.Set_Text();
			Saving_El[No].PowerCost_After.Set_Text();


			Saving_El[1000].Power_After.Set_Text();
			Saving_El[1000].PowerCost_After.Set_Text();

			Saving_El_Int[No].Power.Set_Text();
			Saving_El_Int[No].PowerCost.Set_Text();
			Saving_El_Int[No].Power_After.Set_Text();
			Saving_El_Int[No].PowerCost_After.Set_Text();

			Saving_El_Int[1000].Power_After.Set_Text();
			Saving_El_Int[1000].PowerCost_After.Set_Text();
		}


		// Consumption!!!!!!!!!!!!!!!!!!!!!!!

		public void AddResult_Consumption_1(bool Valid, Saving[] Saving, int No, int myAddNo)
		{
			// Valid: each after-value is the previous one minus this measure's saving, floored at
			// 0; a previous Energy_After of 1000 and a saving of 300 give 700. Power after-values
			// follow only when PowerEnabled, else they are 0.
			if (Valid == true)
			{
				Saving[No].Cost_After.Result = SafeSub(Saving[myAddNo].Cost_After.Result, Saving[No].Cost.Result);
				Saving[No].Energy_After.Result = SafeSub(Saving[myAddNo].Energy_After.Result, Saving[No].Energy.Result);
				//--------------------------------------------
				// Formerly if PowerEnabled was not included in this if------------------------------------
				// Since from version 13 011------------------------------
				if (PowerEnabled == true)
				{
					Saving[No].PowerCost_After.Result = SafeSub(Saving[myAddNo].PowerCost_After.Result, Saving[No].PowerCost.Result);
					Saving[No].Power_After.Result = SafeSub(Saving[myAddNo].Power_After.Result, Saving[No].Power.Result);
				}
				else
				{
					Saving[No].PowerCost_After.Result = 0;
					Saving[No].Power_After.Result = 0;
				}
				//--------------------------------------------------
			}
			else
			{
				// Not valid: the after-values of slot No - 1 pass on unchanged, so a disabled
				// measure or carrier leaves the level as it was; slot 0 has nothing before it and
				// gets zeros.
				if (No > 0)
				{
					Saving[No].Cost_After.Result = Saving[No - 1].Cost_After.Result;
					Saving[No].Energy_After.Result = Saving[No - 1].Energy_After.Result;
					Saving[No].PowerCost_After.Result = Saving[No - 1].PowerCost_After.Result;
					Saving[No].Power_After.Result = Saving[No - 1].Power_After.Result;
				}
				else
				{
					Saving[No].Cost_After.Result = 0;
					Saving[No].Energy_After.Result = 0;
					Saving[No].PowerCost_After.Result = 0;
					Saving[No].Power_After.Result = 0;
				}

			}
		}

		/// <summary>
		/// Copies after-values from slot From to slot To, the power ones only when PowerEnabled;
		/// not valid sets them to 0. AddResult_Consumption uses it to keep slot 1000 at the latest
		/// measure.
		/// </summary>
		public void CopyResult_Consumption_1(bool Valid, Saving[] Saving, int To, int From)
		{
			if (Valid == true)
			{
				Saving[To].Cost_After.Result = Saving[From].Cost_After.Result;
				Saving[To].Energy_After.Result = Saving[From].Energy_After.Result;
				// Since from version 13 011------------------------------
				if (PowerEnabled == true)
				{
					Saving[To].PowerCost_After.Result = Saving[From].PowerCost_After.Result;
					Saving[To].Power_After.Result = Saving[From].Power_After.Result;
				}
				else
				{
					Saving[To].PowerCost_After.Result = 0;
					Saving[To].Power_After.Result = 0;
				}
				//--------------------------------------------------------
			}
			else
			{
				Saving[To].Cost_After.Result = 0;
				Saving[To].Energy_After.Result = 0;
				Saving[To].PowerCost_After.Result = 0;
				Saving[To].Power_After.Result = 0;
			}
		}


		public void AddResult_Consumption(int No, int LastNo)
		{
			int AddNo;
			bool El_Int_Valid;
			bool WaterValid;
			bool CoolValid;

			// AddNo is the last enabled measure before No, or 0, the present state, when none is
			// enabled yet; both branches give LastNo.
			if (LastNo == 0)
			{
				AddNo = 0;
			}
			else
			{
				AddNo = LastNo;
			}

			// Heat and main electricity depend only on the measure being enabled; the other
			// carriers also need their flags, combined just below.
			AddResult_Consumption_1((bool)Enabled[No], Saving_Heat, No, AddNo);
			AddResult_Consumption_1((bool)Enabled[No], Saving_El, No, AddNo);

			// Since from version 13 011 Should "do this" more often and move it to the right place--------------------
			if ((bool)Enabled[No] == true && SplitElEnabled == true)
			{
				// Each Valid flag needs both the measure enabled and the carrier switched on.
				El_Int_Valid = true;
			}
			else
			{
				El_Int_Valid = false;
			}

			if ((bool)Enabled[No] == true && WaterEnabled == true)
			{
				WaterValid = true;
			}
			else
			{
				WaterValid = false;
			}

			if ((bool)Enabled[No] == true && CoolEnabled == true)
			{
				CoolValid = true;
			}
			else
			{
				CoolValid = false;
			}


			//-----------------------------------------------------------------------

			AddResult_Consumption_1(El_Int_Valid, Saving_El_Int, No, AddNo);
			AddResult_Consumption_1(WaterValid, Saving_Water, No, AddNo);
			AddResult_Consumption_1(CoolValid, Saving_Cool, No, AddNo);

			if ((bool)Enabled[No] == true)
			{
				Saving_Aux_Cost_After[No].Result = SafeSub(Saving_Aux_Cost_After[AddNo].Result, Saving_Aux_Cost[No].Result);
			}
			else
			{
				// A disabled measure passes slot No - 1's auxiliary after-cost on; for No = 1 that
				// is slot 0, the present state.
				Saving_Aux_Cost_After[No].Result = Saving_Aux_Cost_After[(No - 1)].Result;
			}

			AddResult_Consumption_1((bool)Enabled[No], Saving_Total, No, AddNo);
			AddResult_Consumption_1((bool)Enabled[No], Saving_Total_Energy, No, AddNo);

			// Since from version 13 011
			if ((bool)Enabled[No] == true && PowerEnabled == true)
			{
				AddResult_Consumption_1(true, Saving_Total_Power, No, AddNo);
			}
			else
			{
				AddResult_Consumption_1(false, Saving_Total_Power, No, AddNo);
			}

			// Slot 1000 is overwritten for each No, so after SetNumber's loop it holds the
			// after-values of the last slot.
			CopyResult_Consumption_1(true, Saving_Heat, 1000, No);
			CopyResult_Consumption_1(true, Saving_El, 1000, No);
			CopyResult_Consumption_1(SplitElEnabled, Saving_El_Int, 1000, No);
			CopyResult_Consumption_1(WaterEnabled, Saving_Water, 1000, No);
			CopyResult_Consumption_1(CoolEnabled, Saving_Cool, 1000, No);

			Saving_Aux_Cost_After[1000].Result = Saving_Aux_Cost_After[No].Result;

			// The totals follow Enabled[No] only, so a disabled last measure leaves slot 1000's
			// total after-values at 0.
			CopyResult_Consumption_1((bool)Enabled[No], Saving_Total, 1000, No);
			CopyResult_Consumption_1((bool)Enabled[No], Saving_Total_Energy, 1000, No);

			if ((bool)Enabled[No] == true && PowerEnabled == true)
			{
				CopyResult_Consumption_1(true, Saving_Total_Power, 1000, No);
			}
			else
			{
				CopyResult_Consumption_1(false, Saving_Total_Power, 1000, No);
			}
		}

		//------------------
		// Power cost !!!!!!!!!!!!!!!!!!!!

		public void AddResult_Power(int No, int myAddNo)
		{

			// Runs one power step for measure No from slot myAddNo for every carrier; SetNumber
			// passes No - 1, which holds carried-on values when that measure is disabled.
			if (PowerEnabled == true)
			{
				CalcPowerOfOne(Saving_Heat, No, myAddNo, true, PowerPrice_Heat);
				// Split electricity is priced jointly by CalcPowerOfEl.
				if (SplitElEnabled == true)
				{
					CalcPowerOfEl(No, myAddNo);
				}
				else
				{
					CalcPowerOfOne(Saving_El, No, myAddNo, true, PowerPrice_El);
					// Unsplit, the internal part is passed as invalid and zeroed, slot 1000
					// included.
					CalcPowerOfOne(Saving_El_Int, No, myAddNo, false, PowerPrice_El);
				}
				CalcPowerOfOne(Saving_Water, No, myAddNo, WaterEnabled, PowerPrice_Water);
				CalcPowerOfOne(Saving_Cool, No, myAddNo, CoolEnabled, PowerPrice_Cool);

				// The total takes the same step, priced with the heat table.
				CalcPowerOfOne(Saving_Total, No, myAddNo, true, PowerPrice_Heat);


				Saving_Aux_PowerCost_After[No].Result = SafeSub(Saving_Aux_PowerCost_After[myAddNo].Result, Saving_Aux_PowerCost[No].Result);

				Saving_Aux_PowerCost_After[1000].Result = Saving_Aux_PowerCost_After[No].Result;

			}
			else
			{
				// Power switched off: only slot 1000's power values are cleared; the measure slots
				// keep theirs.
				Saving_Heat[1000].PowerCost_After.Result = 0;
				Saving_El[1000].PowerCost_After.Result = 0;
				Saving_El_Int[1000].PowerCost_After.Result = 0;
				Saving_Water[1000].PowerCost_After.Result = 0;
				Saving_Cool[1000].PowerCost_After.Result = 0;
				Saving_Aux_PowerCost_After[1000].Result = 0;
				Saving_Heat[1000].Power_After.Result = 0;
				Saving_El[1000].Power_After.Result = 0;
				Saving_El_Int[1000].Power_After.Result = 0;
				Saving_Water[1000].Power_After.Result = 0;
				Saving_Cool[1000].Power_After.Result = 0;
				Saving_Total[1000].PowerCost_After.Result = 0;
				Saving_Total[1000].Power_After.Result = 0;
				Saving_Total_Power[1000].PowerCost_After.Result = 0;
				Saving_Total_Power[1000].Power_After.Result = 0;
				Saving_Total_Energy[1000].PowerCost_After.Result = 0;
				Saving_Total_Energy[1000].Power_After.Result = 0;
			}
		}


		/// <summary>
		/// Carries slot No - 1's power after-values on to a disabled measure, so the next enabled
		/// one starts from the level reached. No must be at least 1; SetNumber calls it from 1
		/// upward.
		/// </summary>
		public void Unabled_Result_Power(int No)
		{
			Saving_Heat[No].PowerCost_After.Result = Saving_Heat[No - 1].PowerCost_After.Result;
			Saving_El[No].PowerCost_After.Result = Saving_El[No - 1].PowerCost_After.Result;
			Saving_El_Int[No].PowerCost_After.Result = Saving_El_Int[No - 1].PowerCost_After.Result;
			Saving_Water[No].PowerCost_After.Result = Saving_Water[No - 1].PowerCost_After.Result;
			Saving_Cool[No].PowerCost_After.Result = Saving_Cool[No - 1].PowerCost_After.Result;
			Saving_Aux_PowerCost_After[No].Result = Saving_Aux_PowerCost_After[No - 1].Result;
			Saving_Heat[No].Power_After.Result = Saving_Heat[No - 1].Power_After.Result;
			Saving_El[No].Power_After.Result = Saving_El[No - 1].Power_After.Result;
			Saving_El_Int[No].Power_After.Result = Saving_El_Int[No - 1].Power_After.Result;
			Saving_Water[No].Power_After.Result = Saving_Water[No - 1].Power_After.Result;
			Saving_Cool[No].Power_After.Result = Saving_Cool[No - 1].Power_After.Result;
			Saving_Total[No].PowerCost_After.Result = Saving_Total[No - 1].PowerCost_After.Result;
			Saving_Total[No].Power_After.Result = Saving_Total[No - 1].Power_After.Result;
			Saving_Total_Power[No].PowerCost_After.Result = Saving_Total_Power[No - 1].PowerCost_After.Result;
			Saving_Total_Power[No].Power_After.Result = Saving_Total_Power[No - 1].Power_After.Result;
			Saving_Total_Energy[No].PowerCost_After.Result = Saving_Total_Energy[No - 1].PowerCost_After.Result;
			Saving_Total_Energy[No].Power_After.Result = Saving_Total_Energy[No - 1].Power_After.Result;
		}

		/// <summary>
		/// No is a total slot, 999 or 1000, and AddNo the measure added into it; LastNo is the
		/// previous enabled measure, or 0 when AddNo is the first. Savings and investment are added
		/// into slot No without clearing it, which is why SetNumber clears both totals first;
		/// carriers whose flag is off are set to 0 there instead.
		/// </summary>
		public void AddResult(int No, int AddNo, int LastNo)
		{
			Investment[No].Result = Investment[No].Result + Investment[AddNo].Result;
			Saving_Heat[No].Cost.Result = Saving_Heat[No].Cost.Result + Saving_Heat[AddNo].Cost.Result;
			Saving_El[No].Cost.Result = Saving_El[No].Cost.Result + Saving_El[AddNo].Cost.Result;

			if (SplitElEnabled == true)
			{
				Saving_El_Int[No].Cost.Result = Saving_El_Int[No].Cost.Result + Saving_El_Int[AddNo].Cost.Result;
			}
			else
			{
				Saving_El_Int[No].Cost.Result = 0;
			}

			if (WaterEnabled == true)
			{
				Saving_Water[No].Cost.Result = Saving_Water[No].Cost.Result + Saving_Water[AddNo].Cost.Result;
			}
			else
			{
				Saving_Water[No].Cost.Result = 0;

			}

			if (CoolEnabled == true)
			{
				Saving_Cool[No].Cost.Result = Saving_Cool[No].Cost.Result + Saving_Cool[AddNo].Cost.Result;
			}
			else
			{
				Saving_Cool[No].Cost.Result = 0;
			}

			Saving_Aux_Cost[No].Result = Saving_Aux_Cost[No].Result + Saving_Aux_Cost[AddNo].Result;

			Saving_Heat[No].Energy.Result = Saving_Heat[No].Energy.Result + Saving_Heat[AddNo].Energy.Result;
			Saving_El[No].Energy.Result = Saving_El[No].Energy.Result + Saving_El[AddNo].Energy.Result;



			if (SplitElEnabled == true)
			{
				Saving_El_Int[No].Energy.Result = Saving_El_Int[No].Energy.Result + Saving_El_Int[AddNo].Energy.Result;
			}
			else
			{
				Saving_El_Int[No].Energy.Result = 0;
			}

			if (WaterEnabled == true)
			{
				Saving_Water[No].Energy.Result = Saving_Water[No].Energy.Result + Saving_Water[AddNo].Energy.Result;
			}
			else
			{
				Saving_Water[No].Energy.Result = 0;
			}

			if (CoolEnabled == true)
			{
				Saving_Cool[No].Energy.Result = Saving_Cool[No].Energy.Result + Saving_Cool[AddNo].Energy.Result;
			}
			else
			{
				Saving_Cool[No].Energy.Result = 0;
			}

			Saving_Total[No].Cost.Result = Saving_Total[No].Cost.Result + Saving_Total[AddNo].Cost.Result;
			Saving_Total[No].Energy.Result = Saving_Total[No].Energy.Result + Saving_Total[AddNo].Energy.Result;

			Saving_Total_Energy[No].Cost.Result = Saving_Total_Energy[No].Cost.Result + Saving_Total_Energy[AddNo].Cost.Result;
			Saving_Total_Energy[No].Energy.Result = Saving_Total_Energy[No].Energy.Result + Saving_Total_Energy[AddNo].Energy.Result;




			// Copies the after-values of slot No into slot 1000, disabled carriers as 0; when No
			// is 1000 this only applies those zeros.
			Saving_Heat[1000].Cost_After.Result = Saving_Heat[No].Cost_After.Result;
			Saving_El[1000].Cost_After.Result = Saving_El[No].Cost_After.Result;
			Saving_El_Int[1000].Cost_After.Result = If_El_Int(Saving_El_Int[No].Cost_After.Result);
			Saving_Water[1000].Cost_After.Result = If_Water(Saving_Water[No].Cost_After.Result);
			Saving_Cool[1000].Cost_After.Result = If_Cool(Saving_Cool[No].Cost_After.Result);
			Saving_Aux_Cost_After[1000].Result = Saving_Aux_Cost_After[No].Result;
			Saving_Heat[1000].Energy_After.Result = Saving_Heat[No].Energy_After.Result;
			Saving_El[1000].Energy_After.Result = Saving_El[No].Energy_After.Result;
			Saving_El_Int[1000].Energy_After.Result = If_El_Int(Saving_El_Int[No].Energy_After.Result);
			Saving_Water[1000].Energy_After.Result = If_Water(Saving_Water[No].Energy_After.Result);
			Saving_Cool[1000].Energy_After.Result = If_Cool(Saving_Cool[No].Energy_After.Result);
			Saving_Total[1000].Cost_After.Result = Saving_Total[No].Cost_After.Result;
			Saving_Total[1000].Energy_After.Result = Saving_Total[No].Energy_After.Result;
			Saving_Total_Energy[1000].Cost_After.Result = Saving_Total_Energy[No].Cost_After.Result;
			Saving_Total_Energy[1000].Energy_After.Result = Saving_Total_Energy[No].Energy_After.Result;

			// With power on, slot 1000 also takes slot No's power after-values, and Saving_Total's
			// power cost after is added, divided by 1000, into its cost after.
			if (PowerEnabled == true)
			{
				Saving_Heat[1000].PowerCost_After.Result = Saving_Heat[No].PowerCost_After.Result;
				Saving_El[1000].PowerCost_After.Result = Saving_El[No].PowerCost_After.Result;
				Saving_El_Int[1000].PowerCost_After.Result = If_El_Int(Saving_El_Int[No].PowerCost_After.Result);
				Saving_Water[1000].PowerCost_After.Result = If_Water(Saving_Water[No].PowerCost_After.Result);
				Saving_Cool[1000].PowerCost_After.Result = If_Cool(Saving_Cool[No].PowerCost_After.Result);
				Saving_Aux_PowerCost_After[1000].Result = Saving_Aux_PowerCost_After[No].Result;
				Saving_Heat[1000].Power_After.Result = Saving_Heat[No].Power_After.Result;
				Saving_El[1000].Power_After.Result = Saving_El[No].Power_After.Result;
				Saving_El_Int[1000].Power_After.Result = If_El_Int(Saving_El_Int[No].Power_After.Result);
				Saving_Water[1000].Power_After.Result = If_Water(Saving_Water[No].Power_After.Result);
				Saving_Cool[1000].Power_After.Result = If_Cool(Saving_Cool[No].Power_After.Result);
				Saving_Total[1000].PowerCost_After.Result = Saving_Total[No].PowerCost_After.Result;
				Saving_Total[1000].Power_After.Result = Saving_Total[No].Power_After.Result;
				Saving_Total_Power[1000].PowerCost_After.Result = Saving_Total_Power[No].PowerCost_After.Result;
				Saving_Total_Power[1000].Power_After.Result = Saving_Total_Power[No].Power_After.Result;

				//Load all to Total !!!!!!
				Saving_Total[1000].Cost_After.Result = Saving_Total[1000].Cost_After.Result + Saving_Total[1000].PowerCost_After.Result / 1000;


			}
			else
			{
				Saving_Heat[1000].PowerCost_After.Result = 0;
				Saving_El[1000].PowerCost_After.Result = 0;
				Saving_El_Int[1000].PowerCost_After.Result = 0;
				Saving_Water[1000].PowerCost_After.Result = 0;
				Saving_Cool[1000].PowerCost_After.Result = 0;
				Saving_Aux_PowerCost_After[1000].Result = 0;
				Saving_Heat[1000].Power_After.Result = 0;
				Saving_El[1000].Power_After.Result = 0;
				Saving_El_Int[1000].Power_After.Result = 0;
				Saving_Water[1000].Power_After.Result = 0;
				Saving_Cool[1000].Power_After.Result = 0;
				Saving_Total[1000].PowerCost_After.Result = 0;
				Saving_Total[1000].Power_After.Result = 0;
			}

			// Add for LCC
			LCC[No].AddResult(LCC[AddNo]);

			// Add -----------Acc
			if (LastNo > 0)
			{
				// Running sums: each Result_Acc of the measure is its own value plus the
				// Result_Acc of the previous enabled measure. With investments 100 in measure 1
				// and 200 in measure 3, measure 2 disabled, the sums are 100 and 300.
				Investment[AddNo].Result_Acc = Investment[AddNo].Result + Investment[LastNo].Result_Acc;
				Saving_Heat[AddNo].Cost.Result_Acc = Saving_Heat[AddNo].Cost.Result + Saving_Heat[LastNo].Cost.Result_Acc;
				Saving_El[AddNo].Cost.Result_Acc = Saving_El[AddNo].Cost.Result + Saving_El[LastNo].Cost.Result_Acc;


				Saving_El_Int[AddNo].Cost.Result_Acc = If_El_Int(Saving_El_Int[AddNo].Cost.Result + Saving_El_Int[LastNo].Cost.Result_Acc);
				Saving_Water[AddNo].Cost.Result_Acc = If_Water(Saving_Water[AddNo].Cost.Result + Saving_Water[LastNo].Cost.Result_Acc);
				Saving_Cool[AddNo].Cost.Result_Acc = If_Cool(Saving_Cool[AddNo].Cost.Result + Saving_Cool[LastNo].Cost.Result_Acc);

				Saving_Aux_Cost[AddNo].Result_Acc = Saving_Aux_Cost[AddNo].Result + Saving_Aux_Cost[LastNo].Result_Acc;

				Saving_Heat[AddNo].Energy.Result_Acc = Saving_Heat[AddNo].Energy.Result + Saving_Heat[LastNo].Energy.Result_Acc;
				Saving_El[AddNo].Energy.Result_Acc = Saving_El[AddNo].Energy.Result + Saving_El[LastNo].Energy.Result_Acc;


				Saving_El_Int[AddNo].Energy.Result_Acc = If_El_Int(Saving_El_Int[AddNo].Energy.Result + Saving_El_Int[LastNo].Energy.Result_Acc);
				Saving_Water[AddNo].Energy.Result_Acc = If_Water(Saving_Water[AddNo].Energy.Result + Saving_Water[LastNo].Energy.Result_Acc);
				Saving_Cool[AddNo].Energy.Result_Acc = If_Cool(Saving_Cool[AddNo].Energy.Result + Saving_Cool[LastNo].Energy.Result_Acc);



				Saving_Total[AddNo].Cost.Result_Acc = Saving_Total[AddNo].Cost.Result + Saving_Total[LastNo].Cost.Result_Acc;
				Saving_Total[AddNo].Energy.Result_Acc = Saving_Total[AddNo].Energy.Result + Saving_Total[LastNo].Energy.Result_Acc;

				Saving_Total_Energy[AddNo].Cost.Result_Acc = Saving_Total_Energy[AddNo].Cost.Result + Saving_Total_Energy[LastNo].Cost.Result_Acc;
				Saving_Total_Energy[AddNo].Energy.Result_Acc = Saving_Total_Energy[AddNo].Energy.Result + Saving_Total_Energy[LastNo].Energy.Result_Acc;

				// The power running sums are built the same way when power is on and set to 0 when
				// it is off.
				if (PowerEnabled == true)
				{

					Saving_Heat[AddNo].PowerCost.Result_Acc = Saving_Heat[AddNo].PowerCost.Result + Saving_Heat[LastNo].PowerCost.Result_Acc;
					Saving_El[AddNo].PowerCost.Result_Acc = Saving_El[AddNo].PowerCost.Result + Saving_El[LastNo].PowerCost.Result_Acc;


					Saving_El_Int[AddNo].PowerCost.Result_Acc = If_El_Int(Saving_El_Int[AddNo].PowerCost.Result + Saving_El_Int[LastNo].PowerCost.Result_Acc);
					Saving_Water[AddNo].PowerCost.Result_Acc = If_Water(Saving_Water[AddNo].PowerCost.Result + Saving_Water[LastNo].PowerCost.Result_Acc);
					Saving_Cool[AddNo].PowerCost.Result_Acc = If_Cool(Saving_Cool[AddNo].PowerCost.Result + Saving_Cool[LastNo].PowerCost.Result_Acc);

					Saving_Aux_PowerCost[AddNo].Result_Acc = Saving_Aux_PowerCost[AddNo].Result + Saving_Aux_PowerCost[LastNo].Result_Acc;

					Saving_Heat[AddNo].Power.Result_Acc = Saving_Heat[AddNo].Power.Result + Saving_Heat[LastNo].Power.Result_Acc;
					Saving_El[AddNo].Power.Result_Acc = Saving_El[AddNo].Power.Result + Saving_El[LastNo].Power.Result_Acc;


					Saving_El_Int[AddNo].Power.Result_Acc = If_El_Int(Saving_El_Int[AddNo].Power.Result + Saving_El_Int[LastNo].Power.Result_Acc);
					Saving_Water[AddNo].Power.Result_Acc = If_Water(Saving_Water[AddNo].Power.Result + Saving_Water[LastNo].Power.Result_Acc);
					Saving_Cool[AddNo].Power.Result_Acc = If_Cool(Saving_Cool[AddNo].Power.Result + Saving_Cool[LastNo].Power.Result_Acc);



					Saving_Total[AddNo].PowerCost.Result_Acc = Saving_Total[AddNo].PowerCost.Result + Saving_Total[LastNo].PowerCost.Result_Acc;
					Saving_Total[AddNo].Power.Result_Acc = Saving_Total[AddNo].Power.Result + Saving_Total[LastNo].Power.Result_Acc;

					Saving_Total_Power[AddNo].PowerCost.Result_Acc = Saving_Total_Power[AddNo].PowerCost.Result + Saving_Total_Power[LastNo].PowerCost.Result_Acc;
					Saving_Total_Power[AddNo].Power.Result_Acc = Saving_Total_Power[AddNo].Power.Result + Saving_Total_Power[LastNo].Power.Result_Acc;

					Saving_Total[AddNo].Cost.Result_Acc = Saving_Total[AddNo].Cost.Result_Acc + Saving_Total[AddNo].PowerCost.Result_Acc;

				}
				else
				{
					Saving_Heat[AddNo].PowerCost.Result_Acc = 0;
					Saving_El[AddNo].PowerCost.Result_Acc = 0;
					Saving_El_Int[AddNo].PowerCost.Result_Acc = 0;
					Saving_Water[AddNo].PowerCost.Result_Acc = 0;
					Saving_Cool[AddNo].PowerCost.Result_Acc = 0;
					Saving_Aux_PowerCost[AddNo].Result_Acc = 0;
					Saving_Heat[AddNo].Power.Result_Acc = 0;
					Saving_El[AddNo].Power.Result_Acc = 0;
					Saving_El_Int[AddNo].Power.Result_Acc = 0;
					Saving_Water[AddNo].Power.Result_Acc = 0;
					Saving_Cool[AddNo].Power.Result_Acc = 0;
					Saving_Total[AddNo].PowerCost.Result_Acc = 0;
					Saving_Total[AddNo].Power.Result_Acc = 0;
					Saving_Total_Power[AddNo].PowerCost.Result_Acc = 0;
					Saving_Total_Power[AddNo].Power.Result_Acc = 0;
				}
			}
			else
			{
				// First enabled measure: each running sum is its own value.
				Investment[AddNo].Result_Acc = Investment[AddNo].Result;

				Saving_Heat[AddNo].Cost.Result_Acc = Saving_Heat[AddNo].Cost.Result;
				Saving_El[AddNo].Cost.Result_Acc = Saving_El[AddNo].Cost.Result;


				Saving_El_Int[AddNo].Cost.Result_Acc = If_El_Int(Saving_El_Int[AddNo].Cost.Result);
				Saving_Water[AddNo].Cost.Result_Acc = If_Water(Saving_Water[AddNo].Cost.Result);
				Saving_Cool[AddNo].Cost.Result_Acc = If_Cool(Saving_Cool[AddNo].Cost.Result);

				Saving_Aux_Cost[AddNo].Result_Acc = Saving_Aux_Cost[AddNo].Result;

				Saving_Heat[AddNo].Energy.Result_Acc = Saving_Heat[AddNo].Energy.Result;
				Saving_El[AddNo].Energy.Result_Acc = Saving_El[AddNo].Energy.Result;


				Saving_El_Int[AddNo].Energy.Result_Acc = If_El_Int(Saving_El_Int[AddNo].Energy.Result);
				Saving_Water[AddNo].Energy.Result_Acc = If_Water(Saving_Water[AddNo].Energy.Result);
				Saving_Cool[AddNo].Energy.Result_Acc = If_Cool(Saving_Cool[AddNo].Energy.Result);



				Saving_Total[AddNo].Cost.Result_Acc = Saving_Total[AddNo].Cost.Result;
				Saving_Total[AddNo].Energy.Result_Acc = Saving_Total[AddNo].Energy.Result;

				Saving_Total_Energy[AddNo].Cost.Result_Acc = Saving_Total_Energy[AddNo].Cost.Result;
				Saving_Total_Energy[AddNo].Energy.Result_Acc = Saving_Total_Energy[AddNo].Energy.Result;

				if (PowerEnabled == true)
				{

					Saving_Heat[AddNo].PowerCost.Result_Acc = Saving_Heat[AddNo].PowerCost.Result;
					Saving_El[AddNo].PowerCost.Result_Acc = Saving_El[AddNo].PowerCost.Result;


					Saving_El_Int[AddNo].PowerCost.Result_Acc = If_El_Int(Saving_El_Int[AddNo].PowerCost.Result);
					Saving_Water[AddNo].PowerCost.Result_Acc = If_Water(Saving_Water[AddNo].PowerCost.Result);
					Saving_Cool[AddNo].PowerCost.Result_Acc = If_Cool(Saving_Cool[AddNo].PowerCost.Result);

					Saving_Aux_PowerCost[AddNo].Result_Acc = Saving_Aux_PowerCost[AddNo].Result;

					Saving_Heat[AddNo].Power.Result_Acc = Saving_Heat[AddNo].Power.Result;
					Saving_El[AddNo].Power.Result_Acc = Saving_El[AddNo].Power.Result;


					Saving_El_Int[AddNo].Power.Result_Acc = If_El_Int(Saving_El_Int[AddNo].Power.Result);
					Saving_Water[AddNo].Power.Result_Acc = If_Water(Saving_Water[AddNo].Power.Result);
					Saving_Cool[AddNo].Power.Result_Acc = If_Cool(Saving_Cool[AddNo].Power.Result);



					Saving_Total[AddNo].PowerCost.Result_Acc = Saving_Total[AddNo].PowerCost.Result;
					Saving_Total[AddNo].Power.Result_Acc = Saving_Total[AddNo].Power.Result;

					Saving_Total_Power[AddNo].PowerCost.Result_Acc = Saving_Total_Power[AddNo].PowerCost.Result;
					Saving_Total_Power[AddNo].Power.Result_Acc = Saving_Total_Power[AddNo].Power.Result;

					Saving_Total[AddNo].Cost.Result_Acc = Saving_Total[AddNo].Cost.Result_Acc + Saving_Total[AddNo].PowerCost.Result_Acc;

				}
				else
				{
					Saving_Heat[AddNo].PowerCost.Result_Acc = 0;
					Saving_El[AddNo].PowerCost.Result_Acc = 0;
					Saving_El_Int[AddNo].PowerCost.Result_Acc = 0;
					Saving_Water[AddNo].PowerCost.Result_Acc = 0;
					Saving_Cool[AddNo].PowerCost.Result_Acc = 0;
					Saving_Aux_PowerCost[AddNo].Result_Acc = 0;
					Saving_Heat[AddNo].Power.Result_Acc = 0;
					Saving_El[AddNo].Power.Result_Acc = 0;
					Saving_El_Int[AddNo].Power.Result_Acc = 0;
					Saving_Water[AddNo].Power.Result_Acc = 0;
					Saving_Cool[AddNo].Power.Result_Acc = 0;
					Saving_Total[AddNo].PowerCost.Result_Acc = 0;
					Saving_Total[AddNo].Power.Result_Acc = 0;
					Saving_Total_Power[AddNo].PowerCost.Result_Acc = 0;
					Saving_Total_Power[AddNo].Power.Result_Acc = 0;
				}
			}
		}

		/// <summary>
		/// The three If_ helpers return Value when their carrier's flag is on and 0 when it is off.
		/// </summary>
		public double If_El_Int(double Value)
		{
			double If_El_Int_ = default(double);
			if (SplitElEnabled == true)
			{
				If_El_Int_ = Value;
			}
			else
			{
				If_El_Int_ = 0;
			}
			return If_El_Int_;
		}


		public double If_Cool(double Value)
		{
			double If_Cool_ = default(double);
			if (CoolEnabled == true)
			{
				If_Cool_ = Value;
			}
			else
			{
				If_Cool_ = 0;
			}
			return If_Cool_;
		}

		public double If_Water(double Value)
		{
			double If_Water_ = default(double);
			if (WaterEnabled == true)
			{
				If_Water_ = Value;
			}
			else
			{
				If_Water_ = 0;
			}
			return If_Water_;
		}

		//Power cost part
		public void AddTotal_Measure_Power(int No)
		{
			// Sums one slot's power cost and power over the carriers into Saving_Total and copies
			// them to Saving_Total_Power. Water and the auxiliary cost enter the power cost only,
			// not the summed power.
			Saving_Total[No].PowerCost.Result = 0;
			Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_Heat[No].PowerCost.Result;
			Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_El[No].PowerCost.Result;
			if (SplitElEnabled == true)
			{
				Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_El_Int[No].PowerCost.Result;
			}

			if (WaterEnabled == true)
			{
				Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_Water[No].PowerCost.Result;
			}

			if (CoolEnabled == true)
			{
				Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_Cool[No].PowerCost.Result;
			}

			Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_Aux_PowerCost[No].Result;


			Saving_Total_Power[No].PowerCost.Result = Saving_Total[No].PowerCost.Result;

			//Power part

			Saving_Total[No].Power.Result = 0;
			Saving_Total[No].Power.Result = Saving_Total[No].Power.Result + Saving_Heat[No].Power.Result;
			Saving_Total[No].Power.Result = Saving_Total[No].Power.Result + Saving_El[No].Power.Result;
			if (SplitElEnabled == true)
			{
				Saving_Total[No].Power.Result = Saving_Total[No].Power.Result + Saving_El_Int[No].Power.Result;
			}

			if (CoolEnabled == true)
			{
				Saving_Total[No].Power.Result = Saving_Total[No].Power.Result + Saving_Cool[No].Power.Result;
			}

			Saving_Total_Power[No].Power.Result = Saving_Total[No].Power.Result;

		}

		public void AddTotal_Measure_Act(int No)
		{
			// Cost of slot No: heat, main electricity, the flagged carriers and the auxiliary
			// cost; heat 100, electricity 50, water 20 with WaterEnabled and aux 5 give 175.
			Saving_Total[No].Cost.Result = 0;
			Saving_Total[No].Cost.Result = Saving_Total[No].Cost.Result + Saving_Heat[No].Cost.Result;
			Saving_Total[No].Cost.Result = Saving_Total[No].Cost.Result + Saving_El[No].Cost.Result;
			if (SplitElEnabled == true)
			{
				Saving_Total[No].Cost.Result = Saving_Total[No].Cost.Result + Saving_El_Int[No].Cost.Result;
			}

			if (WaterEnabled == true)
			{
				Saving_Total[No].Cost.Result = Saving_Total[No].Cost.Result + Saving_Water[No].Cost.Result;
			}

			if (CoolEnabled == true)
			{
				Saving_Total[No].Cost.Result = Saving_Total[No].Cost.Result + Saving_Cool[No].Cost.Result;
			}

			Saving_Total[No].Cost.Result = Saving_Total[No].Cost.Result + Saving_Aux_Cost[No].Result;


			// Saving_Total_Energy takes the cost before any power cost is added below, so it keeps
			// the cost without power.
			Saving_Total_Energy[No].Cost.Result = Saving_Total[No].Cost.Result;

			//Energy Part

			Saving_Total[No].Energy.Result = 0;
			// The energy sum leaves out water and the auxiliary cost.
			Saving_Total[No].Energy.Result = Saving_Total[No].Energy.Result + Saving_Heat[No].Energy.Result;
			Saving_Total[No].Energy.Result = Saving_Total[No].Energy.Result + Saving_El[No].Energy.Result;
			if (SplitElEnabled == true)
			{
				Saving_Total[No].Energy.Result = Saving_Total[No].Energy.Result + Saving_El_Int[No].Energy.Result;
			}

			if (CoolEnabled == true)
			{
				Saving_Total[No].Energy.Result = Saving_Total[No].Energy.Result + Saving_Cool[No].Energy.Result;
			}

			Saving_Total_Energy[No].Energy.Result = Saving_Total[No].Energy.Result;


			//------------------------------------------
			if (PowerEnabled == true)
			{
				// This only in total!!!!!
				Saving_Total[No].PowerCost.Result = 0;
				// With power on, the power sums are rebuilt here and then added into
				// Saving_Total's cost.
				Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_Heat[No].PowerCost.Result;
				Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_El[No].PowerCost.Result;
				if (SplitElEnabled == true)
				{
					Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_El_Int[No].PowerCost.Result;
				}

				if (WaterEnabled == true)
				{
					Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_Water[No].PowerCost.Result;
				}

				if (CoolEnabled == true)
				{
					Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_Cool[No].PowerCost.Result;
				}

				Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_Aux_PowerCost[No].Result;

				Saving_Total_Power[No].PowerCost.Result = Saving_Total[No].PowerCost.Result;

				//Power part

				Saving_Total[No].Power.Result = 0;
				Saving_Total[No].Power.Result = Saving_Total[No].Power.Result + Saving_Heat[No].Power.Result;
				Saving_Total[No].Power.Result = Saving_Total[No].Power.Result + Saving_El[No].Power.Result;
				if (SplitElEnabled == true)
				{
					Saving_Total[No].Power.Result = Saving_Total[No].Power.Result + Saving_El_Int[No].Power.Result;
				}

				if (CoolEnabled == true)
				{
					Saving_Total[No].Power.Result = Saving_Total[No].Power.Result + Saving_Cool[No].Power.Result;
				}

				Saving_Total_Power[No].Power.Result = Saving_Total[No].Power.Result;

				// THis is also for total!!!!!!----------------------------
				Saving_Total[No].Cost.Result = Saving_Total[No].Cost.Result + Saving_Total_Power[No].PowerCost.Result;
				//-------------------------------------------------------------

			}
			else
			{
				// With power off, Saving_Total_Power's cost is set to 0 and Saving_Total's power
				// values are left as they were.
				Saving_Total_Power[No].PowerCost.Result = 0;
			}


		}

		/// <summary>
		/// Sums the after-values of slot No into Saving_Total and Saving_Total_Energy. A carrier
		/// whose flag is off is not added, and its own after-value in slot No is set to 0 as well.
		/// </summary>
		public void AddTotal_Measure_After(int No)
		{
			Saving_Total[No].Cost_After.Result = 0;
			Saving_Total[No].Cost_After.Result = Saving_Total[No].Cost_After.Result + Saving_Heat[No].Cost_After.Result;
			Saving_Total[No].Cost_After.Result = Saving_Total[No].Cost_After.Result + Saving_El[No].Cost_After.Result;
			if (SplitElEnabled == true)
			{
				Saving_Total[No].Cost_After.Result = Saving_Total[No].Cost_After.Result + Saving_El_Int[No].Cost_After.Result;
			}
			else
			{
				Saving_El_Int[No].Cost_After.Result = 0;
			}
			if (WaterEnabled == true)
			{
				Saving_Total[No].Cost_After.Result = Saving_Total[No].Cost_After.Result + Saving_Water[No].Cost_After.Result;
			}
			else
			{
				Saving_Water[No].Cost_After.Result = 0;
			}

			if (CoolEnabled == true)
			{
				Saving_Total[No].Cost_After.Result = Saving_Total[No].Cost_After.Result + Saving_Cool[No].Cost_After.Result;
			}
			else
			{
				Saving_Cool[No].Cost_After.Result = 0;
			}
			Saving_Total[No].Cost_After.Result = Saving_Total[No].Cost_After.Result + Saving_Aux_Cost_After[No].Result;



			Saving_Total_Energy[No].Cost_After.Result = Saving_Total[No].Cost_After.Result;

			//end first

			Saving_Total[No].Energy_After.Result = 0;
			// As in AddTotal_Measure_Act, water is left out of the energy sum.
			Saving_Total[No].Energy_After.Result = Saving_Total[No].Energy_After.Result + Saving_Heat[No].Energy_After.Result;
			Saving_Total[No].Energy_After.Result = Saving_Total[No].Energy_After.Result + Saving_El[No].Energy_After.Result;
			if (SplitElEnabled == true)
			{
				Saving_Total[No].Energy_After.Result = Saving_Total[No].Energy_After.Result + Saving_El_Int[No].Energy_After.Result;
			}
			else
			{
				Saving_El_Int[No].Energy_After.Result = 0;
			}
			if (WaterEnabled == false)
			{
				Saving_Water[No].Energy_After.Result = 0;
			}

			if (CoolEnabled == true)
			{
				Saving_Total[No].Energy_After.Result = Saving_Total[No].Energy_After.Result + Saving_Cool[No].Energy_After.Result;
			}
			else
			{
				Saving_Cool[No].Energy_After.Result = 0;
			}
			Saving_Total_Energy[No].Energy_After.Result = Saving_Total[No].Energy_After.Result;

		}

		/// <summary>
		/// Power level after measure No from slot No - 1, floored at 0 by Posetivt, with carriers
		/// whose flag is off at 0, then summed into Saving_Total; No must be at least 1.
		/// </summary>
		public void Calc_PowerAfter_Measure(int No)
		{
			// New here!!!!!!!!!!!!!!!!!!!!
			Saving_Heat[No].Power_After.Result = Posetivt(Saving_Heat[No - 1].Power_After.Result - Saving_Heat[No].Power.Result);
			Saving_El[No].Power_After.Result = Posetivt(Saving_El[No - 1].Power_After.Result - Saving_El[No].Power.Result);

			Saving_El_Int[No].Power_After.Result = Posetivt(If_El_Int(Saving_El_Int[No - 1].Power_After.Result - Saving_El_Int[No].Power.Result));
			Saving_Water[No].Power_After.Result = Posetivt(If_Water(Saving_Water[No - 1].Power_After.Result - Saving_Water[No].Power.Result));
			Saving_Cool[No].Power_After.Result = Posetivt(If_Cool(Saving_Cool[No - 1].Power_After.Result - Saving_Cool[No].Power.Result));


			Saving_Total[No].Power_After.Result = Saving_Heat[No].Power_After.Result;
			Saving_Total[No].Power_After.Result = Saving_Total[No].Power_After.Result + Saving_El[No].Power_After.Result;

			if (SplitElEnabled == true)
			{
				Saving_Total[No].Power_After.Result = Saving_Total[No].Power_After.Result + Saving_El_Int[No].Power_After.Result;

			}

			if (WaterEnabled == true)
			{
				Saving_Total[No].Power_After.Result = Saving_Total[No].Power_After.Result + Saving_Water[No].Power_After.Result;

			}

			if (CoolEnabled == true)
			{
				Saving_Total[No].Power_After.Result = Saving_Total[No].Power_After.Result + Saving_Cool[No].Power_After.Result;

			}

		}

		/// <summary>
		/// The same pattern for the power cost after measure No, also stepping the auxiliary power
		/// cost from slot No - 1.
		/// </summary>
		public void Calc_PowerCostAfter_Measure(int No)
		{
			Saving_Heat[No].PowerCost_After.Result = Posetivt(Saving_Heat[No - 1].PowerCost_After.Result - Saving_Heat[No].PowerCost.Result);
			Saving_El[No].PowerCost_After.Result = Posetivt(Saving_El[No - 1].PowerCost_After.Result - Saving_El[No].PowerCost.Result);
			Saving_El_Int[No].PowerCost_After.Result = Posetivt(If_El_Int(Saving_El_Int[No - 1].PowerCost_After.Result - Saving_El_Int[No].PowerCost.Result));
			Saving_Water[No].PowerCost_After.Result = Posetivt(If_Water(Saving_Water[No - 1].PowerCost_After.Result - Saving_Water[No].PowerCost.Result));
			Saving_Cool[No].PowerCost_After.Result = Posetivt(If_Cool(Saving_Cool[No - 1].PowerCost_After.Result - Saving_Cool[No].PowerCost.Result));
			Saving_Aux_PowerCost_After[No].Result = Posetivt(Saving_Aux_PowerCost_After[No - 1].Result - Saving_Aux_PowerCost[No].Result);

			Saving_Total[No].PowerCost_After.Result = Saving_Heat[No].PowerCost_After.Result;
			Saving_Total[No].PowerCost_After.Result = Saving_Total[No].PowerCost_After.Result + Saving_El[No].PowerCost_After.Result;

			if (SplitElEnabled == true)
			{
				Saving_Total[No].PowerCost_After.Result = Saving_Total[No].PowerCost_After.Result + Saving_El_Int[No].PowerCost_After.Result;

			}

			if (WaterEnabled == true)
			{
				Saving_Total[No].PowerCost_After.Result = Saving_Total[No].PowerCost_After.Result + Saving_Water[No].PowerCost_After.Result;

			}

			if (CoolEnabled == true)
			{
				Saving_Total[No].PowerCost_After.Result = Saving_Total[No].PowerCost_After.Result + Saving_Cool[No].PowerCost_After.Result;
			}
		}

		/// <summary>
		/// Returns Value, or 0 when it is negative: -3 gives 0, 2 gives 2.
		/// </summary>
		public double Posetivt(double Value)
		{
			double Posetivt_ = default(double);
			if (Value < 0)
			{
				Posetivt_ = 0;
			}
			else
			{
				Posetivt_ = Value;
			}
			return Posetivt_;
		}

		/// <summary>
		/// Rebuilds slot No's total power values from the carriers. They start at 0, so with
		/// PowerEnabled off they stay 0. Later sums in this method overwrite the earlier ones: the
		/// final PowerCost and PowerCost_After include the auxiliary cost, and Power counts water
		/// when it is enabled.
		/// </summary>
		public void Set_Power_Measure(int No)
		{
			Saving_Total[No].PowerCost.Result = 0;
			Saving_Total[No].Power.Result = 0;
			Saving_Total[No].PowerCost_After.Result = 0;
			Saving_Total[No].Power_After.Result = 0;

			if (PowerEnabled == true)
			{
				// Heat's Power_After gets IndexMode 1, the mode SetOneIndex also gives it.
				Saving_Heat[No].Power_After.IndexMode = 1;


				Saving_Total[No].PowerCost.Result = Saving_Heat[No].PowerCost.Result;
				Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_El[No].PowerCost.Result;
				if (SplitElEnabled == true)
				{
					Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_El_Int[No].PowerCost.Result;
				}

				if (CoolEnabled == true)
				{
					Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_Cool[No].PowerCost.Result;
				}

				if (WaterEnabled == true)
				{
					Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_Water[No].PowerCost.Result;
				}



				//After from 12 030----------------------------
				Saving_Total[No].PowerCost_After.Result = 0;
				Saving_Total[No].PowerCost_After.Result = Saving_Total[No].PowerCost_After.Result + Saving_Heat[No].PowerCost_After.Result;
				Saving_Total[No].PowerCost_After.Result = Saving_Total[No].PowerCost_After.Result + Saving_El[No].PowerCost_After.Result;
				if (SplitElEnabled == true)
				{
					Saving_Total[No].PowerCost_After.Result = Saving_Total[No].PowerCost_After.Result + Saving_El_Int[No].PowerCost_After.Result;
				}

				if (CoolEnabled == true)
				{
					Saving_Total[No].PowerCost_After.Result = Saving_Total[No].PowerCost_After.Result + Saving_Cool[No].PowerCost_After.Result;
				}

				if (WaterEnabled == true)
				{
					Saving_Total[No].PowerCost_After.Result = Saving_Total[No].PowerCost_After.Result + Saving_Water[No].PowerCost_After.Result;
				}


				//---------------------------------------------

				// Power

				Saving_Total[No].Power_After.Result = 0;
				Saving_Total[No].Power_After.Result = Saving_Total[No].Power_After.Result + Saving_Heat[No].Power_After.Result;
				Saving_Total[No].Power_After.Result = Saving_Total[No].Power_After.Result + Saving_El[No].Power_After.Result;
				if (SplitElEnabled == true)
				{
					Saving_Total[No].Power_After.Result = Saving_Total[No].Power_After.Result + Saving_El_Int[No].Power_After.Result;
				}

				if (WaterEnabled == true)
				{
					Saving_Total[No].Power_After.Result = Saving_Total[No].Power_After.Result + Saving_Water[No].Power_After.Result;
				}

				if (CoolEnabled == true)
				{
					Saving_Total[No].Power_After.Result = Saving_Total[No].Power_After.Result + Saving_Cool[No].Power_After.Result;
				}

				// Before ----------------------------------------------------

				Saving_Total[No].PowerCost.Result = 0;
				Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_Heat[No].PowerCost.Result;
				Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_El[No].PowerCost.Result;
				if (SplitElEnabled == true)
				{
					Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_El_Int[No].PowerCost.Result;
				}

				if (WaterEnabled == true)
				{
					Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_Water[No].PowerCost.Result;
				}

				if (CoolEnabled == true)
				{
					Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_Cool[No].PowerCost.Result;
				}
				Saving_Total[No].PowerCost.Result = Saving_Total[No].PowerCost.Result + Saving_Aux_PowerCost[No].Result;


				//After---------------------------
				Saving_Total[No].PowerCost_After.Result = 0;
				Saving_Total[No].PowerCost_After.Result = Saving_Total[No].PowerCost_After.Result + Saving_Heat[No].PowerCost_After.Result;
				Saving_Total[No].PowerCost_After.Result = Saving_Total[No].PowerCost_After.Result + Saving_El[No].PowerCost_After.Result;
				if (SplitElEnabled == true)
				{
					Saving_Total[No].PowerCost_After.Result = Saving_Total[No].PowerCost_After.Result + Saving_El_Int[No].PowerCost_After.Result;
				}

				if (WaterEnabled == true)
				{
					Saving_Total[No].PowerCost_After.Result = Saving_Total[No].PowerCost_After.Result + Saving_Water[No].PowerCost_After.Result;
				}

				if (CoolEnabled == true)
				{
					Saving_Total[No].PowerCost_After.Result = Saving_Total[No].PowerCost_After.Result + Saving_Cool[No].PowerCost_After.Result;
				}


				Saving_Total[No].PowerCost_After.Result = Saving_Total[No].PowerCost_After.Result + Saving_Aux_PowerCost_After[No].Result;

				// Before -----------------

				Saving_Total[No].Power.Result = Saving_Total[No].Power.Result + Saving_Heat[No].Power.Result;
				Saving_Total[No].Power.Result = Saving_Total[No].Power.Result + Saving_El[No].Power.Result;
				if (SplitElEnabled == true)
				{
					Saving_Total[No].Power.Result = Saving_Total[No].Power.Result + Saving_El_Int[No].Power.Result;
				}

				if (WaterEnabled == true)
				{
					Saving_Total[No].Power.Result = Saving_Total[No].Power.Result + Saving_Water[No].Power.Result;
				}

				if (CoolEnabled == true)
				{
					Saving_Total[No].Power.Result = Saving_Total[No].Power.Result + Saving_Cool[No].Power.Result;
				}

			}
		}

		/// <summary>
		/// Order matters: SetResultat reads the summed cost that AddTotal_Measure_Act produces.
		/// </summary>
		public void AddTotal_Measure(int No)
		{
			AddTotal_Measure_Act(No);
			AddTotal_Measure_After(No);
			SetResultat(No);
		}

		/// <summary>
		/// Fills the Result and LCC of slot No from its investment, summed saving cost and
		/// lifetime: measure rent, price-increase index, accumulated rent, present value of the
		/// savings and the ratio of that value to the investment.
		/// </summary>
		public void SetResultat(int No)
		{
			int a;
			double Rent_Measure_Index;
			double Rent_Acc_Index;
			double NowValue_Saving_Index;
			double Investment_Value;
			double Consumption_Value;
			double Heat_Value;
			double El_Value;
			double Operation_Value;
			double Water_Value;
			double Cool_Value;
			double Rent_Increase_Index;


			Rent_Measure_Index = CalculateRent_Index(No);

			Investment_Value = Investment[No].Result;
			Consumption_Value = Saving_Total[No].Cost.Result;

			double ConLifeTime;

			ConLifeTime = LifeTime[No];

			Heat_Value = 0;
			El_Value = 0;
			Operation_Value = 0;
			Water_Value = 0;
			Cool_Value = 0;

			// The price-increase weights come from the enabled measures 1..No; for the total slot
			// 1000 only up to NoMeasures, so slot 998 (the deleted measure) is not weighed in.
			for (a = 1; a <= Math.Min(No, NoMeasures); a++)
			{
				// Only enabled measures weigh in.
				if ((bool)Enabled[a] == true)
				{
					Heat_Value = Heat_Value + Saving_Heat[a].Cost.Result;
					El_Value = El_Value + (Saving_El[a].Cost.Result + Saving_El_Int[a].Cost.Result);

					Operation_Value = Operation_Value + Saving_Aux_Cost[a].Result;

					if (WaterEnabled == true)
					{
						Water_Value = Water_Value + Saving_Water[a].Cost.Result;
					}


					if (CoolEnabled == true)
					{
						Cool_Value = Cool_Value + Saving_Cool[a].Cost.Result;
					}


				}
			}


			double AbsTemp;

			// AbsTemp is the sum of the magnitudes of the five parts; each part's share of it
			// weights its price increase.
			AbsTemp = Module1.abs(Heat_Value);
			AbsTemp = AbsTemp + Module1.abs(El_Value);
			AbsTemp = AbsTemp + Module1.abs(Operation_Value);
			AbsTemp = AbsTemp + Module1.abs(Water_Value);
			AbsTemp = AbsTemp + Module1.abs(Cool_Value);

			// All parts zero: the divisor becomes 1, so every weight and the index are 0.
			if (AbsTemp < 1E-20)
			{
				AbsTemp = 1;
			}

			// Example: heat 300 at HeatPriceIncrease 2 and electricity 100 at ElPriceIncrease 4,
			// nothing else, give 0.75 × 2 + 0.25 × 4 = 2.5.
			Rent_Increase_Index = Module1.abs(Heat_Value) / AbsTemp * HeatPriceIncrease + Module1.abs(El_Value) / AbsTemp * ElPriceIncrease + Module1.abs(Cool_Value) / AbsTemp * CoolPriceIncrease + Module1.abs(Water_Value) / AbsTemp * WaterPriceIncrease + Module1.abs(Operation_Value) / AbsTemp * CostPriceIncrease;

			Result[No].Rent_Increase.Result = Rent_Increase_Index;
			Result[No].Rent_Measure.Result = Rent_Measure_Index;

			// Accumulated rent over all enabled measures 1 to No, not just this one.
			Rent_Acc_Index = CalculateRent_Acc(No);
			Result[No].Rent_Acc.Result = Rent_Acc_Index;

			NowValue_Saving_Index = NowValueEnergyCost_Internt(ConLifeTime, Consumption_Value);
			Result[No].NowValue_Saving.Result = NowValue_Saving_Index;


			// A zero investment gives a Profit of 1E+20 in place of a division.
			if (Module1.abs(Investment_Value) > 0.00000000000000000001)
			{
				Result[No].Profit.Result = NowValue_Saving_Index / Investment_Value;
			}
			else
			{
				Result[No].Profit.Result = 1E+20;
			}

			// New for 13 011
			LCC[No].Set(Investment_Value, Consumption_Value, ConLifeTime, 0, Rent_Increase_Index);
			LCC[No].Set_Text();

		}

		/// <summary>
		/// Gives a disabled measure the results of the measure before it, so its row shows the
		/// level reached so far; measure 1 has none before it and gets zeros. The LCC is reset and
		/// then the previous LCC added in.
		/// </summary>
		public void SetDisabledResultat(int No)
		{

			// Move from previous measuse----------

			if (No == 1)
			{
				Result[No].Rent_Increase.Result = 0;
				Result[No].Rent_Measure.Result = 0;
				Result[No].Rent_Acc.Result = 0;
				Result[No].NowValue_Saving.Result = 0;
				Result[No].Profit.Result = 0;

				// New for 13 011
				LCC[No].Reset();
				LCC[No].Set_Text();
			}
			else
			{

				Result[No].Rent_Increase.Result = Result[No - 1].Rent_Increase.Result;
				Result[No].Rent_Measure.Result = Result[No - 1].Rent_Measure.Result;
				Result[No].Rent_Acc.Result = Result[No - 1].Rent_Acc.Result;
				Result[No].NowValue_Saving.Result = Result[No - 1].NowValue_Saving.Result;

				// New for 13 011

				Result[No].Profit.Result = Result[No - 1].Profit.Result;
				LCC[No].Reset();
				LCC[No].AddResult(LCC[No - 1]);
				LCC[No].Set_Text();
			}


		}

		public void Set_Text_Measure(int No)
		{

			Investment[No].Set_Text();

			Saving_Heat[No].Set_Text();

			Saving_El[No].Set_Text();

			Saving_El_Int[No].Set_Text();

			Saving_Water[No].Set_Text();

			Saving_Cool[No].Set_Text();

			Saving_Aux_Cost[No].Set_Text();



			Saving_Total[No].Set_Text();
			Saving_Total_Energy[No].Set_Text();
			Saving_Total_Power[No].Set_Text();

			// Only these two Result values are turned into text here; the rest of Result is
			// handled by Set_Text_Total.
			Result[No].Profit.Text = Result[No].Profit.GetText();
			Result[No].NowValue_Saving.Text = Result[No].NowValue_Saving.GetText();

		}

		public void Set_Text_OneMeasure_Consumption(Saving Unit)
		{

			Unit.Energy_After.Set_Text();
			Unit.Cost_After.Set_Text();
			Unit.Power_After.Set_Text();
			Unit.PowerCost_After.Set_Text();

		}

		/// <summary>
		/// Refreshes the after-value texts of each carrier and total in slot No, as
		/// AddResult_Consumption leaves them, and the four auxiliary texts.
		/// </summary>
		public void Set_Text_Measure_Consumption(int No)
		{

			Set_Text_OneMeasure_Consumption(Saving_Heat[No]);

			Set_Text_OneMeasure_Consumption(Saving_El[No]);

			Set_Text_OneMeasure_Consumption(Saving_El_Int[No]);

			Set_Text_OneMeasure_Consumption(Saving_Water[No]);

			Set_Text_OneMeasure_Consumption(Saving_Cool[No]);

			Set_Text_OneMeasure_Consumption(Saving_Total[No]);

			Set_Text_OneMeasure_Consumption(Saving_Total_Power[No]);
			Set_Text_OneMeasure_Consumption(Saving_Total_Energy[No]);

			// New for 13 031
			Saving_Aux_Cost[No].Set_Text();
			Saving_Aux_Cost_After[No].Set_Text();
			Saving_Aux_PowerCost[No].Set_Text();
			Saving_Aux_PowerCost_After[No].Set_Text();
		}


		public void Set_Text_Total_o(int No)
		{
			if (No > 0)
			{
				Result[No].Set_Text();
			}

			//-----------------------------------------------
			Saving_Total[No].Cost.Set_Text();
			Saving_Total[No].Energy.Set_Text();

			//----------

			Saving_Total[No].Cost_After.Set_Text();
			Saving_Total[No].Energy_After.Set_Text();

			Saving_Total[No].PowerCost.Set_Text();
			Saving_Total[No].Power.Set_Text();

			Saving_Total[No].PowerCost_After.Set_Text();
			Saving_Total[No].Power_After.Set_Text();
			Result[No].Set_Text();

		}

		/// <summary>
		/// Zeros every power after-value of one slot; CalculateSettingCostOfPower uses it on slots
		/// 0 and 1000 when power is off.
		/// </summary>
		public void ClearPowerCost(int No)
		{
			Saving_Heat[No].PowerCost_After.Result = 0;
			Saving_El[No].PowerCost_After.Result = 0;
			Saving_El_Int[No].PowerCost_After.Result = 0;
			Saving_Water[No].PowerCost_After.Result = 0;
			Saving_Cool[No].PowerCost_After.Result = 0;
			Saving_Aux_PowerCost_After[No].Result = 0;
			Saving_Heat[No].Power_After.Result = 0;
			Saving_El[No].Power_After.Result = 0;
			Saving_El_Int[No].Power_After.Result = 0;
			Saving_Water[No].Power_After.Result = 0;
			Saving_Cool[No].Power_After.Result = 0;
			Saving_Total[No].PowerCost_After.Result = 0;
			Saving_Total[No].Power_After.Result = 0;
			Saving_Total_Power[No].PowerCost_After.Result = 0;
			Saving_Total_Power[No].Power_After.Result = 0;
			Saving_Total_Energy[No].PowerCost_After.Result = 0;
			Saving_Total_Energy[No].Power_After.Result = 0;
		}

		/// <summary>
		/// Present state of split electricity, slot 0. If either part takes power as input, each
		/// entered level in Power_After is copied to Power and the combined level is priced as a
		/// drop to 0, the cost shared by each part's share; otherwise the levels are zeroed and the
		/// entered costs kept. Finally the before-cost equals the after-cost.
		/// </summary>
		public void CalculateSettingCostOfPowerEl()
		{
			int Start = 0;

			if ((Saving_El[Start].PowerInputType == 0 && Saving_El_Int[Start].PowerInputType == 0))
			{
				Saving_El[Start].Power_After.Result = 0;

				Saving_El_Int[Start].Power_After.Result = 0;

			}
			else
			{
				Saving_El[Start].Power.Result = Saving_El[Start].Power_After.Result;
				Saving_El_Int[Start].Power.Result = Saving_El_Int[Start].Power_After.Result;

				double Power;

				Power = Saving_El[Start].Power.Result + Saving_El_Int[Start].Power.Result;

				if (Power > 0.0000001)//value for static test
				{
					// A LevelAfter of 0 prices the full level, from nothing up to Power.
					double CostPerTo_kW = CostPerPower(PowerPrice_El, 0, Power);
					Saving_El[Start].PowerCost_After.Result = CostPerTo_kW * Saving_El[Start].Power.Result / Power;
					Saving_El_Int[Start].PowerCost_After.Result = CostPerTo_kW * Saving_El_Int[Start].Power.Result / Power;


				}
				else
				{
					Saving_El[Start].PowerCost_After.Result = 0;
					Saving_El_Int[Start].PowerCost_After.Result = 0;

				}
			}

			Saving_El[Start].PowerCost.Result = Saving_El[Start].PowerCost_After.Result;
			Saving_El_Int[Start].PowerCost.Result = Saving_El_Int[Start].PowerCost_After.Result;
			Saving_El[Start].Power.Set_Text();
			Saving_El[Start].PowerCost.Set_Text();
			Saving_El[Start].Power_After.Set_Text();
			Saving_El[Start].PowerCost_After.Set_Text();



			Saving_El_Int[Start].Power.Set_Text();
			Saving_El_Int[Start].PowerCost.Set_Text();
			Saving_El_Int[Start].Power_After.Set_Text();
			Saving_El_Int[Start].PowerCost_After.Set_Text();
		}

		/// <summary>
		/// Present state of one carrier, slot 0. With input type 0 the entered cost is both before
		/// and after cost and power is zeroed; otherwise the level is priced from 0. Example, fee
		/// system with complexity 1 and PowerPrice[1] 5: a level of 120000 gives 120 × 5 = 600.
		/// </summary>
		public void CalculateSettingCostOfPowerOne(Saving[] Saving, bool Valid, double[] PowerPrice)
		{
			int Start = 0;

			if (Valid == true)
			{
				if (Saving[Start].PowerInputType == 0)
				{
					Saving[Start].PowerCost.Result = Saving[Start].PowerCost_After.Result;
					Saving[Start].Power_After.Result = 0;
					Saving[Start].Power.Result = 0;
				}
				else
				{
					Saving[Start].Power.Result = Saving[Start].Power_After.Result;
					Saving[Start].PowerCost.Result = CostPerPower(PowerPrice, 0, Saving[Start].Power.Result);
					Saving[Start].PowerCost_After.Result = Saving[Start].PowerCost.Result;

				}
			}
			else
			{
				Saving[Start].Power.Result = 0;
				Saving[Start].PowerCost.Result = 0;
				Saving[Start].Power_After.Result = 0;
				Saving[Start].PowerCost_After.Result = 0;
			}
			Saving[Start].Power.Set_Text();
			Saving[Start].PowerCost.Set_Text();
			Saving[Start].Power_After.Set_Text();
			Saving[Start].PowerCost_After.Set_Text();
		}

		/// <summary>
		/// Runs first in SetNumber, because every power step takes slot 0 as its start.
		/// </summary>
		public void CalculateSettingCostOfPower()
		{
			if (PowerEnabled == true)
			{

				CalculateSettingCostOfPowerOne(Saving_Heat, true, PowerPrice_Heat);
				if (SplitElEnabled == true)
				{
					CalculateSettingCostOfPowerEl();
				}
				else
				{
					CalculateSettingCostOfPowerOne(Saving_El, true, PowerPrice_El);
					CalculateSettingCostOfPowerOne(Saving_El_Int, false, PowerPrice_El);
				}
				CalculateSettingCostOfPowerOne(Saving_Water, WaterEnabled, PowerPrice_Water);
				CalculateSettingCostOfPowerOne(Saving_Cool, CoolEnabled, PowerPrice_Cool);
			}
			else
			{
				// Power off: slots 0 and 1000 lose their power after-values.
				ClearPowerCost(0);
				ClearPowerCost(1000);
			}
		}


		/// <summary>
		/// Recomputes the project for NoMeasures_ measures in a fixed order, each stage reading
		/// what the one before wrote: present power cost, the power chain, per-measure totals and
		/// results with running sums into 1000 and 999, accumulated rent for slots 0, 999 and 1000,
		/// the consumption chain, finance figures and maxima.
		/// </summary>
		public void SetNumber(int NoMeasures_)
		{
			int No;
			int myAddNo;
			int AddNo = default(int);
			int LastNo;
			double Rent;

			NoMeasures = NoMeasures_;


			// AddResult adds into 999 and 1000, so both start from cleared values.
			ClearResult(1000);
			ClearResult(999);


			// Setting the cost
			CalculateSettingCostOfPower();


			// First calc power
			for (No = 1; No <= NoMeasures; No++)
			{
				// Each enabled measure starts its power step from slot No - 1; a disabled one
				// copies that slot's after-values on, so the chain has no gap.
				if ((bool)Enabled[No] == true)
				{
					myAddNo = No - 1;
					AddResult_Power(No, myAddNo);
				}
				else
				{
					Unabled_Result_Power(No);
				}
			}


			//AddResult Power end-----------------------------------------

			AddTotal_Measure(1000);

			// Each enabled measure gets its totals and results, then is added into slot 1000 with
			// LastNo, the previous enabled measure, building the running sums.
			LastNo = 0;
			for (No = 1; No <= NoMeasures; No++)
			{
				if ((bool)Enabled[No] == true)
				{
					AddTotal_Measure(No);
					AddResult(1000, No, LastNo);
					LastNo = No;
				}
				else
				{
					// A disabled measure's rent and profit are zeroed here; for measures up to
					// NoMeasures_Part the loop below fills them again from the measure before.
					Result[No].Rent_Measure.Result = 0;
					Result[No].Rent_Acc.Result = 0;
					Result[No].Profit.Result = 0;
				}
			}

			// Slot 999 shares the total's price-increase index.
			Result[999].Rent_Increase.Result = Result[1000].Rent_Increase.Result;

			LastNo = 0;
			for (No = 1; No <= NoMeasures_Part; No++)
			{

				if ((bool)Enabled[No] == true)
				{
					AddResult(999, No, LastNo);
					LastNo = No;
				}
				else
				{

					SetDisabledResultat(No);
				}

			}


			// Totals the present state's after-values.
			AddTotal_Measure_After(0);

			Set_Text_Measure(0);

			Set_Text_Measure(999);

			Set_Text_Measure(1000);

			for (No = 1; No <= NoMeasures; No++)
			{
				if ((bool)Enabled[No] == true)
				{
					Set_Text_Total(No);
				}
			}
			// -99999 marks "not found". The loop goes down from the last measure and takes the
			// Rent_Acc of the first enabled one it meets, the highest; with measure 4 disabled and
			// 3 enabled, slot 3's value. With no enabled measure the marker stays, and a found
			// value below -90000 also lets the search go on.
			Result[0].Rent_Acc.Result = -99999;
			for (No = NoMeasures; No >= 1; No--)
			{
				if (Result[0].Rent_Acc.Result < -90000 && (bool)Enabled[No] == true)
				{
					Result[0].Rent_Acc.Result = Result[No].Rent_Acc.Result;
				}
			}


			// The same search limited to measures 1 to NoMeasures_Part, for slot 999.
			Result[999].Rent_Acc.Result = -99999;
			for (No = NoMeasures_Part; No >= 1; No--)
			{
				if (Result[999].Rent_Acc.Result < -90000 && (bool)Enabled[No] == true)
				{
					Result[999].Rent_Acc.Result = Result[No].Rent_Acc.Result;
				}
			}

			Result[1000].Rent_Acc.Result = -99999;
			for (No = NoMeasures; No >= 1; No--)
			{
				if (Result[1000].Rent_Acc.Result < -90000 && (bool)Enabled[No] == true)
				{
					Result[1000].Rent_Acc.Result = Result[No].Rent_Acc.Result;
				}
			}


			Set_Text_Total(0);

			Set_Text_Total(999);

			// The consumption chain visits every measure, disabled ones too, since a disabled one
			// copies the previous after-values; LastNo moves only past enabled measures.
			LastNo = 0;
			for (No = 1; No <= NoMeasures; No++)
			{
				AddResult_Consumption(No, LastNo);
				Set_Text_Measure_Consumption(No);
				if ((bool)Enabled[No] == true)
				{
					LastNo = No;
				}
			}

			AddTotal_Measure_After(1000);

			Set_Text_Measure_Consumption(1000);

			Set_Text_Total(1000);

			// Rent adds the summed cost of measures 1 to No, enabled or not, and each measure's
			// finance figures come from Finance with that running Operating_Net.
			Rent = 0;

			Result[0].Dividend_Yield = 0;
			Result[0].Net_Capitalization = 0;
			Result[0].Cashflow = 0;
			for (No = 1; No <= NoMeasures; No++)
			{
				Rent = Rent + Saving_Total[No].Cost.Result;
				Finance.Operating_Net = Rent;
				double Help;
				Help = Finance.Dividend_Yield_Method();
				Result[No].Dividend_Yield = Help;

				Help = Finance.Net_Capitalization_Method();
				Result[No].Net_Capitalization = Help;

				Help = Finance.Cash_Flow_Method();
				Result[No].Cashflow = Help;

			}
			// Slot 1000 takes the last measure's figures; with no measures that is slot 0, zeroed
			// above.
			Result[1000].Dividend_Yield = Result[NoMeasures].Dividend_Yield;
			Result[1000].Net_Capitalization = Result[NoMeasures].Net_Capitalization;
			Result[1000].Cashflow = Result[NoMeasures].Cashflow;

			Saving_Total_Max.reset();
			Saving_Total_Power_Max.reset();
			Saving_Total_Energy_Max.reset();
			Saving_Heat_Max.reset();
			Saving_El_Max.reset();
			Saving_El_Int_Max.reset();
			Saving_Water_Max.reset();
			Saving_Cool_Max.reset();
			Saving_Aux_Max.reset();



			for (AddNo = 1; AddNo <= NoMeasures; AddNo++)
			{
				Saving_Total_Max.Check_SavingValue(Saving_Total[AddNo]);
				Saving_Total_Power_Max.Check_SavingValue(Saving_Total_Power[AddNo]);
				Saving_Total_Energy_Max.Check_SavingValue(Saving_Total_Energy[AddNo]);

				Saving_Heat_Max.Check_SavingValue(Saving_Heat[AddNo]);
				Saving_El_Max.Check_SavingValue(Saving_El[AddNo]);
				Saving_El_Int_Max.Check_SavingValue(Saving_El_Int[AddNo]);

				Saving_Water_Max.Check_SavingValue(Saving_Water[AddNo]);
				Saving_Cool_Max.Check_SavingValue(Saving_Cool[AddNo]);

				Saving_Aux_Max.Check_CostValue(Saving_Aux_Cost[AddNo], Saving_Aux_Cost_After[AddNo], Saving_Aux_PowerCost[AddNo], Saving_Aux_PowerCost_After[AddNo]);
			}


			LCC[1000].Set_Text();

			LCC[999].Set_Text();

		}


		/// <summary>
		/// Cost-like parts get IndexMode 2 and energy and power parts 1, the same modes Reset sets
		/// through SetIndex and ResetMeasure repeats.
		/// </summary>
		public void SetOneIndex(Saving Unit)
		{
			Unit.Cost.IndexMode = 2;
			Unit.Energy.IndexMode = 1;
			Unit.Cost_After.IndexMode = 2;
			Unit.Energy_After.IndexMode = 1;
			Unit.PowerCost.IndexMode = 2;
			Unit.Power.IndexMode = 1;
			Unit.PowerCost_After.IndexMode = 2;
			Unit.Power_After.IndexMode = 1;
		}

		public void SetIndex()
		{
			for (int i = 0; i <= 1000; i++)
			{
				SetOneIndex(Saving_Heat[i]);
				SetOneIndex(Saving_El[i]);
				SetOneIndex(Saving_El_Int[i]);
				SetOneIndex(Saving_Water[i]);
				SetOneIndex(Saving_Cool[i]);
				Saving_Aux_Cost[i].IndexMode = 2;
				Saving_Aux_Cost_After[i].IndexMode = 2;
				Saving_Aux_PowerCost[i].IndexMode = 2;
				Saving_Aux_PowerCost_After[i].IndexMode = 2;

				// Investments take 3.
				Investment[i].IndexMode = 3;

				SetOneIndex(Saving_Total[i]);

				Result[i].NowValue_Saving.IndexMode = 2;
			}

		}

		/// <summary>
		/// Swaps the data of two slots by exchanging the object references in every per-measure
		/// array, so no object is copied and a repeated swap undoes the first; swapping a slot with
		/// itself changes nothing.
		/// </summary>
		public void SwitchMeasure(int No_1, int No_2)
		{
			SwitchBool(this.FixPlace, No_1, No_2);
			SwitchInt(this.FixPlaceNr, No_1, No_2);
			SwitchBool(this.Enabled, No_1, No_2);
			SwitchInt(this.MeasureNo, No_1, No_2);
			SwitchString(this.MeasureName, No_1, No_2);
			SwitchSaving(this.Saving_Total, No_1, No_2);
			SwitchSaving(this.Saving_Total_Power, No_1, No_2);
			SwitchSaving(this.Saving_Total_Energy, No_1, No_2);
			SwitchSaving(this.Saving_Heat, No_1, No_2);
			SwitchSaving(this.Saving_El, No_1, No_2);
			SwitchSaving(this.Saving_El_Int, No_1, No_2);
			SwitchSaving(this.Saving_Water, No_1, No_2);
			SwitchSaving(this.Saving_Cool, No_1, No_2);
			SwitchCost(this.Saving_Aux_Cost, No_1, No_2);
			SwitchCost(this.Saving_Aux_Cost_After, No_1, No_2);
			SwitchCost(this.Saving_Aux_PowerCost, No_1, No_2);
			SwitchCost(this.Saving_Aux_PowerCost_After, No_1, No_2);

			SwitchCost(this.Investment, No_1, No_2);
			SwitchDouble(this.LifeTime, No_1, No_2);
			SwitchDouble(this.Text_dx, No_1, No_2);
			SwitchDouble(this.Text_dy, No_1, No_2);
			SwitchBool(this.Text_dxdy_auto, No_1, No_2);
			SwitchResult(this.Result, No_1, No_2);
			Switch_LCC(this.LCC, No_1, No_2);

			SwitchStyle(this.Curvetype.Correction, No_1, No_2);
		}

		/// <summary>
		/// The Switch helpers below each exchange two entries of one array in place.
		/// </summary>
		public void SwitchStyle(CorrectionType[] Array, int No_1, int No_2)
		{
			CorrectionType X = null;
			X = Array[No_1];
			Array[No_1] = Array[No_2];
			Array[No_2] = X;
		}

		/// <summary>
		/// Swaps the two values of Enabled or another per-measure array.
		/// </summary>
		public void SwitchBool(bool[] Array, int No_1, int No_2)
		{
			bool X;
			X = Array[No_1];
			Array[No_1] = Array[No_2];
			Array[No_2] = X;
		}

		public void SwitchInt(int[] Array, int No_1, int No_2)
		{
			int X;
			X = Array[No_1];
			Array[No_1] = Array[No_2];
			Array[No_2] = X;

		}

		public void SwitchDouble(double[] Array, int No_1, int No_2)
		{
			double X;
			X = Array[No_1];
			Array[No_1] = Array[No_2];
			Array[No_2] = X;
		}

		public void SwitchSaving(Saving[] Array, int No_1, int No_2)
		{
			Saving X = null;
			X = Array[No_1];
			Array[No_1] = Array[No_2];
			Array[No_2] = X;
		}

		public void SwitchResult(ResultClass[] Array, int No_1, int No_2)
		{
			ResultClass X = null;
			X = Array[No_1];
			Array[No_1] = Array[No_2];
			Array[No_2] = X;
		}

		public void Switch_LCC(LCC_Class[] Array, int No_1, int No_2)
		{
			LCC_Class X = null;
			X = Array[No_1];
			Array[No_1] = Array[No_2];
			Array[No_2] = X;
		}

		public void SwitchCost(CostValue[] Array, int No_1, int No_2)
		{
			CostValue X = null;
			X = Array[No_1];
			Array[No_1] = Array[No_2];
			Array[No_2] = X;
		}


		public void SwitchString(string[] Array, int No_1, int No_2)
		{
			string X = null;
			X = Array[No_1];
			Array[No_1] = Array[No_2];
			Array[No_2] = X;
		}



		/// <summary>
		/// Deleting No 2 with 4 measures: slots 998 and 2 are swapped, so 998 holds the deleted
		/// measure; slots 2 to 4 then shift down by swaps, leaving old 3 in 2, old 4 in 3 and what
		/// was in 998 in slot 4, whose results and texts are cleared before NoMeasures becomes 3. A
		/// No outside 1 to NoMeasures changes nothing.
		/// </summary>
		public void DeleteMeasure(int No)
		{
			int Count;

			if (No > 0 && No <= NoMeasures)
			{

				// A measure already held in 998 moves through the shift to the freed last slot, so
				// only the latest deletion is kept for ReDeleteMeasure.
				SwitchMeasure(998, No);

			}


			if (No > 0 && No < NoMeasures)
			{
				for (Count = No; Count <= NoMeasures - 1; Count++)
				{
					SwitchMeasure(Count, Count + 1);
				}

			}

			if (No > 0 && No <= NoMeasures)
			{
				ClearText(NoMeasures);
				ClearResult(NoMeasures);
				// The freed slot starts enabled with lifetime 0, as Reset leaves a slot.
				Enabled[NoMeasures] = true;
				LifeTime[NoMeasures] = 0.0;
				NoMeasures = NoMeasures - 1;

			}
		}

		/// <summary>
		/// Brings the measure held in slot 998 back to the place it was deleted from; false when
		/// there is none.
		/// </summary>
		public bool ReDeleteMeasure()
		{
			if (!ReDeleteMeasure_Possible())
			{
				return false;
			}
			// The deleted measure's MeasureNo is the place to return to, capped at one past the
			// last measure. Undoing the DeleteMeasure example: MeasureNo 2 and 3 measures give
			// Place 2; the measure is swapped into new slot 4 and bubbled down to slot 2, and the
			// cleared slot goes back to 998.
			int Place = Math.Min(MeasureNo[998], NoMeasures + 1);
			NoMeasures = NoMeasures + 1;
			SwitchMeasure(998, NoMeasures);
			for (int i = NoMeasures; i > Place; i--)
			{
				SwitchMeasure(i - 1, i);
			}
			// Measure numbers are rewritten to equal their slots, and 998's is set to 0 so a
			// second call returns false.
			for (int i = 1; i <= NoMeasures; i++)
			{
				MeasureNo[i] = i;
			}
			MeasureNo[998] = 0;
			return true;
		}

		public bool ReDeleteMeasure_Possible()
		{
			bool RedoPossible;

			int Test;

			// A positive MeasureNo in slot 998 is what marks a held measure.
			Test = (int)MeasureNo[998]; // 0 if that very fist measure is shown
			if (Test > 0)
			{
				RedoPossible = true;
			}
			else
			{
				RedoPossible = false;
			}

			return RedoPossible;
		}

		/// <summary>
		/// Largest total after-value over slot 0 and the enabled measures, read from the value's
		/// text through Module1.Val, while the Stand variant below reads the Saving's value
		/// methods.
		/// </summary>
		public double GetMaxValueOfConsumption(int EnergyType, int Part)
		{
			int a;
			double ResultValue;

			double xvalue;
			ResultValue = GetValueOfConsumption(EnergyType, Part, 0);

			for (a = 1; a <= NoMeasures; a++)
				if ((bool)Enabled[a] == true)
				{
					xvalue = GetValueOfConsumption(EnergyType, Part, a);
					if (xvalue > ResultValue)
					{
						ResultValue = xvalue;
					}
				}
			return ResultValue;
		}

		public double GetMaxValueOfConsumptionStand(int EnergyType, int Part)
		{
			int a;
			double ResultValue;

			double xvalue;
			ResultValue = GetValueOfConsumptionStand(EnergyType, Part, 0);

			for (a = 1; a <= NoMeasures; a++)
				if ((bool)Enabled[a] == true)
				{
					xvalue = GetValueOfConsumptionStand(EnergyType, Part, a);
					if (xvalue > ResultValue)
					{
						ResultValue = xvalue;
					}
				}
			return ResultValue;
		}

		/// <summary>
		/// EnergyType 1 reads energy after and any other value cost after. Every Part case reads
		/// the same Saving_Total entry, so Part does not change the result.
		/// </summary>
		public double GetValueOfConsumption(int EnergyType, int Part, int No)
		{
			double ResultValue = 0;

			// type 1: energy, 2:cost

			// part 0 total, 1 heat,2 elec 3 is

			switch (EnergyType)
			{
				case 1:
					switch (Part)
					{
						case 1:
							ResultValue = Module1.Val(Saving_Total[No].Energy_After.Text);
							break;
						case 2:
							ResultValue = Module1.Val(Saving_Total[No].Energy_After.Text);
							break;
						case 3:
							ResultValue = Module1.Val(Saving_Total[No].Energy_After.Text);
							break;
						default:
							ResultValue = Module1.Val(Saving_Total[No].Energy_After.Text);
							break;
					}
					break;
				default:
					switch (Part)
					{
						case 1:
							ResultValue = Module1.Val(Saving_Total[No].Cost_After.Text);
							break;
						case 2:
							ResultValue = Module1.Val(Saving_Total[No].Cost_After.Text);
							break;
						case 3:
							ResultValue = Module1.Val(Saving_Total[No].Cost_After.Text);
							break;
						default:
							ResultValue = Module1.Val(Saving_Total[No].Cost_After.Text);
							break;
					}
					break;
			}
			return ResultValue;
		}

		/// <summary>
		/// As GetValueOfConsumption, with values from Energy_After_Value and Cost_After_Value in
		/// place of the texts; Part again does not change the result.
		/// </summary>
		public double GetValueOfConsumptionStand(int EnergyType, int Part, int No)
		{
			double ResultValue = 0;

			// type 1: energy, 2:cost

			// part 0 total, 1 heat,2 elec 3 is

			switch (EnergyType)
			{
				case 1:
					switch (Part)
					{
						case 1:
							ResultValue = Saving_Total[No].Energy_After_Value();
							break;
						case 2:
							ResultValue = Saving_Total[No].Energy_After_Value();
							break;
						case 3:
							ResultValue = Saving_Total[No].Energy_After_Value();
							break;
						default:
							ResultValue = Saving_Total[No].Energy_After_Value();
							break;
					}
					break;
				default:
					switch (Part)
					{
						case 1:
							ResultValue = Saving_Total[No].Cost_After_Value();
							break;
						case 2:
							ResultValue = Saving_Total[No].Cost_After_Value();
							break;
						case 3:
							ResultValue = Saving_Total[No].Cost_After_Value();
							break;
						default:
							ResultValue = Saving_Total[No].Cost_After_Value();
							break;
					}
					break;
			}
			return ResultValue;
		}

		/// <summary>
		/// Present value of a saving over the lifetime at SpecialMulti's Calc_Rent, with
		/// EnergyPriceIncrease and InflationRate; the Split variant takes the increase from the
		/// caller.
		/// </summary>
		public double NowValueEnergyCost_Internt(double LifeTime, double Savings)
		{
			double NowValueEnergyCost_Internt_ = default(double);
			double Calc_Rent;

			Calc_Rent = SpecialMulti.Calc_Rent;

			NowValueEnergyCost_Internt_ = EQU.NowValueEnergyCost(LifeTime, Savings, Calc_Rent, EnergyPriceIncrease, InflationRate);
			return NowValueEnergyCost_Internt_;
		}

		public double NowValueEnergyCost_Internt_Split(double LifeTime, double Savings, double Increasing)
		{
			double NowValueEnergyCost_Internt_Split_ = default(double);
			double Calc_Rent;

			Calc_Rent = SpecialMulti.Calc_Rent;

			NowValueEnergyCost_Internt_Split_ = EQU.NowValueEnergyCost(LifeTime, Savings, Calc_Rent, Increasing, InflationRate);
			return NowValueEnergyCost_Internt_Split_;
		}

		/// <summary>
		/// Rent index of a single measure from its investment per saved cost and its lifetime, via
		/// EQU.CalculateRent; investment 1000 and saving 200 pass a ratio of 5. A saving of 0 or
		/// less gives -99999.999 instead.
		/// </summary>
		public double CalculateRent_Index(int Index)
		{
			double CalculateRent_Index_ = default(double);
			double ResultValue;
			double Savings;
			double Investment;
			double LifeTime;

			Savings = Saving_Total[Index].Cost.Result;

			Investment = this.Investment[Index].Result;

			LifeTime = this.LifeTime[Index];

			ResultValue = 0;
			if (Savings > 0f)
			{
				ResultValue = EQU.CalculateRent(Investment / Savings, LifeTime);
			}
			else
			{
				ResultValue = -99999.999;
			}
			CalculateRent_Index_ = ResultValue;
			return CalculateRent_Index_;

		}


		/// <summary>
		/// Just made for testing purpose
		/// </summary>
		/// <param name="Index"></param>
		/// <returns></returns>
		public double CalculateRent_AccIndex2(int Index)
		{
			double CalculateRent_AccIndex2_ = default(double);
			double Rent_Acc;

			Rent_Acc = 1.1;
			CalculateRent_AccIndex2_ = Rent_Acc;
			return CalculateRent_AccIndex2_;
		}

		/// <summary>
		/// Accumulated rate for the enabled measures 1 to Index together: the rate Par at which the
		/// saving-weighted mean of CalculateFactor(Par, lifetime) equals total investment over
		/// total saving, returned as Par × 100. Example, one measure with investment 600, saving
		/// 100 and lifetime 10: the target is 6.0, and the search settles near Par 0.106, giving
		/// about 10.6.
		/// </summary>
		public double CalculateRent_Acc(int Index)
		{
			double CalculateRent_Acc_ = default(double);
			double ResultValue;
			double Savings;
			int a;
			int Count;
			double Par;
			int b;
			double Step;
			double IHelp;
			double Diff;
			int c;
			int d;
			int e;
			int f;
			double Sum;
			double Investment;
			double LifeTime;
			double Est;
			double Calc_NII;

			Savings = 0;

			Sum = 0f;
			Est = 0f;
			Calc_NII = 0;


			// Savings and Sum total the saving and investment; Est totals lifetime weighted by
			// saving, later divided to a mean lifetime.
			for (a = 1; a <= Index; a++)
			{
				if ((bool)Enabled[a] == true)
				{
					Savings = Savings + Saving_Total[a].Cost.Result;
					Sum = Sum + this.Investment[a].Result;
					LifeTime = this.LifeTime[a];
					LifeTime = LifeTime * Saving_Total[a].Cost.Result;
					Est = Est + LifeTime;
					// Calc_NII enters only the test for exactly 1 below.
					Calc_NII = Calc_NII + this.Investment[a].Result / this.LifeTime[a] * Saving_Total[a].Cost.Result / this.LifeTime[a];
				}
			}

			// No positive total saving gives -9999.
			if (Savings > 0f)
			{
				Est = Est / Savings;
				Investment = Sum / Savings;

				// Check  speciel cases
				if (Module1.abs(Est) < 1E-22)
				{
					// A mean lifetime of magnitude below 1E-22 gives -9999; an investment per
					// saving below 0.001 gives 99999.
					ResultValue = -9999.0f;
				}
				else if (NotSmallDouble(Est))
				{
					ResultValue = -9999.0f;
				}
				else if (Module1.abs(Investment) < 0.001)
				{
					ResultValue = 99999.0f;
				}
				else if ((Calc_NII == 1) == true)
				{
					ResultValue = 0;
				}
				else
				{
					// IHelp starts as the weighted factor at a rate just below 0, where each
					// factor is close to its lifetime; CalculateFactor returns 9999 at a rate of
					// exactly 0, which this avoids.
					IHelp = 0;
					for (a = 1; a <= Index; a++)
					{
						if ((bool)Enabled[a] == true)
						{
							IHelp = IHelp + Saving_Total[a].Cost.Result * CalculateFactor(-0.000001, this.LifeTime[a]);
						}
					}

					if (Savings > 0)
					{
						IHelp = IHelp / Savings;
					}

					Count = 4;

					// Investment per saving above the weighted lifetime means the measures do not
					// pay back at 0, so the rate is negative and the search starts on that side.
					if (Investment > IHelp)
					{
						Par = -Module1.pow(10.0, Count);
						b = 0;

						// Tries -10³, -10² and so on toward 0 until the weighted factor reaches
						// the target, the rate passes -0.000001 or 100 tries are used; Step is the
						// size of the last rate tried.
						while (IHelp < Investment && b < 100 && Par < -0.000001)
						{
							Count = Count - 1;
							Par = -Module1.pow(10.0, Count);
							b = b + 1;
							// Calc G!!!!!!!!!!!!!!
							IHelp = 0;
							for (c = 1; c <= Index; c++)
							{
								if ((bool)Enabled[c] == true)
								{
									IHelp = IHelp + Saving_Total[c].Cost.Result * CalculateFactor(Par, this.LifeTime[c]);
								}
							}
							if (Savings > 0)
							{
								IHelp = IHelp / Savings;
							}
						}
						Step = -Par;
					}
					else
					{
						// Positive side: IHelp is set below the target so the loop runs at least
						// once; it tries 10³, 10², 10 and on down until the weighted factor
						// reaches the target.
						IHelp = Investment - 1.0;
						Par = Module1.pow(10.0, Count);
						b = 0;
						while (IHelp < Investment && b < 100)
						{
							Count = Count - 1;
							Par = Module1.pow(10.0, Count);
							b = b + 1;
							// Calc G!!!!!!!!!!!!!!
							IHelp = 0;
							for (d = 1; d <= Index; d++)
							{
								if ((bool)Enabled[d] == true)
								{
									IHelp = IHelp + Saving_Total[d].Cost.Result * CalculateFactor(Par, this.LifeTime[d]);
								}
							}
							if (Savings > 0)
							{
								IHelp = IHelp / Savings;
							}
						}
						// Steps back up one decade, so the root lies between Par / 10 and Par; in
						// the example the loop stops at 0.1 and Par becomes 1.
						Count = Count + 1;
						Par = Module1.pow(10.0, Count);
						IHelp = 0;
						// Calc G!!!!!!!!!!!!!!
						for (e = 1; e <= Index; e++)
						{
							if ((bool)Enabled[e] == true)
							{
								IHelp = IHelp + Saving_Total[e].Cost.Result * CalculateFactor(Par, this.LifeTime[e]);
							}
						}
						if (Savings > 0)
						{
							IHelp = IHelp / Savings;
						}
						Step = Par;
					}

					// Halve the step until the value is close enough
					b = 0;
					// Bisection: the step halves each round, and the rate falls when the factor is
					// below the target and rises otherwise, since a higher rate gives a smaller
					// factor; it stops within 0.05 % of the target or after 100 rounds.
					Diff = 1000;
					while (Diff > 0.0005 && b < 100)
					{
						Step = Step / 2;
						b = b + 1;
						if (IHelp < Investment)
						{
							Par = Par - Step;
						}
						else
						{
							Par = Par + Step;
						}
						// Calc G!!!!!!!!!!!!!!
						IHelp = 0;
						for (f = 1; f <= Index; f++)
						{
							if ((bool)Enabled[f] == true)
							{
								IHelp = IHelp + Saving_Total[f].Cost.Result * CalculateFactor(Par, this.LifeTime[f]);
							}
						}
						if (Savings > 0)
						{
							IHelp = IHelp / Savings;
						}
						// Investment here is at least 0.001 in magnitude, as the 99999 case above
						// has ruled out smaller values.
						Diff = Module1.abs((IHelp - Investment) / Investment);
					}
					ResultValue = Par * 100;
				}
			}
			else // Savings <= 0
			{
				ResultValue = -9999.0f;
			}
			//-----------------
			CalculateRent_Acc_ = ResultValue;
			return CalculateRent_Acc_;



		}

		/// <summary>
		/// Annuity factor (1 - Rent_1) / Rent, where Rent_1 = 10^(-EconomicalLifetime ×
		/// Module1.log(1 + Rent) / Module1.log(10)). When that exponent is the base-10 logarithm,
		/// Rent_1 is (1 + Rent)^-lifetime. For example, 0.10 over 10 years gives about 6.14.
		/// </summary>
		public double CalculateFactor(double Rent, double EconomicalLifetime)
		{
			double CalculateFactor_ = default(double);
			double rs;
			double Factor;
			double Rent_1;
			double LIFE_CYCLES_PER_YEAR;
			double Help;


			// For rates below -1 the exponent drops the logarithm of 1 + Rent and uses 1 / log(10)
			// alone.
			if (Rent < -0.9999999999999999)
			{
				LIFE_CYCLES_PER_YEAR = 1.0 / Module1.log(10);//More accuracy
				Rent_1 = Module1.pow(10.0, -EconomicalLifetime * LIFE_CYCLES_PER_YEAR);
				rs = (1 - Rent_1) / Rent;
			}
			else
			{
				Help = 1.0 + Rent;
				Help = Module1.abs(Help);
				LIFE_CYCLES_PER_YEAR = Module1.log(Help) / Module1.log(10);//More accuracy
				Rent_1 = Module1.pow(10.0, -EconomicalLifetime * LIFE_CYCLES_PER_YEAR);


				// At a rate of exactly 0, or one of magnitude up to 1E-20, the factor is 9999
				// rather than the lifetime; CalculateRent_Acc uses -0.000001 to stay clear of this
				// case.
				if (Module1.abs(Rent) > 0.00000000000000000001)
				{
					rs = (1 - Rent_1) / Rent;
				}
				else
				{
					rs = 9999.0f;
				}
			}
			Factor = rs;

			CalculateFactor_ = Factor;
			return CalculateFactor_;
		}

		/// <summary>
		/// Returns true when the magnitude of Value is below 1E-22.
		/// </summary>
		public bool NotSmallDouble(double Value)
		{
			bool NotSmallDouble_ = default(bool);
			int BlnTemp;

			if (Module1.abs(Value) < 1E-22)
				BlnTemp = 1;
			else
				BlnTemp = 0;

			NotSmallDouble_ = 0 != BlnTemp;
			return NotSmallDouble_;
		}

		/// <summary>
		/// Resets the inputs of one slot to a new measure with the given name and lifetime,
		/// restoring the cost and energy modes; Enabled, the totals, the auxiliary after-costs and
		/// Result are not touched.
		/// </summary>
		public void ResetMeasure(int Index, string Name_, double LifeTime_)
		{
			MeasureName[Index] = Name_;
			LifeTime[Index] = LifeTime_;
			Investment[Index].Reset();
			Investment[Index].IndexMode = 3;

			Saving_Heat[Index].Reset();
			Saving_Heat[Index].Energy.IndexMode = 1;
			Saving_Heat[Index].Cost.IndexMode = 2;

			Saving_El[Index].Reset();
			Saving_El[Index].Energy.IndexMode = 1;
			Saving_El[Index].Cost.IndexMode = 2;

			Saving_El_Int[Index].Reset();
			Saving_El_Int[Index].Energy.IndexMode = 1;
			Saving_El_Int[Index].Cost.IndexMode = 2;

			Saving_Water[Index].Reset();
			Saving_Water[Index].Energy.IndexMode = 1;
			Saving_Water[Index].Cost.IndexMode = 2;

			Saving_Cool[Index].Reset();
			Saving_Cool[Index].Energy.IndexMode = 1;
			Saving_Cool[Index].Cost.IndexMode = 2;

			Saving_Aux_Cost[Index].Reset();
			Saving_Aux_Cost[Index].IndexMode = 2;

		}

		/// <summary>
		/// Unit label for a cost scale index: 0 plain, 1 k, 2 M, 3 and 4 per m², 5 to 8 with
		/// SpecialMulti's names, 9 G; any other index gives an error label rather than throwing.
		/// </summary>
		public string GetSortOfCost(int Index)
		{
			string GetSortOfCost_ = default(string);

			switch (Index)
			{
				case 0:
					GetSortOfCost_ = Currency;
					break;
				case 1:
					GetSortOfCost_ = "k" + Currency;
					break;
				case 2:
					GetSortOfCost_ = "M" + Currency;
					break;
				case 3:
					GetSortOfCost_ = Currency + "/m²";
					break;
				case 4:
					GetSortOfCost_ = "k" + Currency + "/m²";
					break;
				case 5:
					GetSortOfCost_ = SpecialMulti.Name_1 + Currency;
					break;
				case 6:
					GetSortOfCost_ = SpecialMulti.Name_1 + Currency + "/m²";
					break;
				case 7:
					GetSortOfCost_ = SpecialMulti.Name_2 + Currency;
					break;
				case 8:
					GetSortOfCost_ = SpecialMulti.Name_2 + Currency + "/m²";
					break;
				case 9:
					GetSortOfCost_ = "G" + Currency;
					break;
				default:
					GetSortOfCost_ = "Error-sortname:VALVIREX_cost ";
					break;
			}
			return GetSortOfCost_;
		}

		/// <summary>
		/// The energy and power labels follow GetValueWithSort_Ext's indices: 9 is M per m² and 10
		/// G, matching its division by 1000000 per area and by 1000000000.
		/// </summary>
		public string GetSortOfEnergy(int Index)
		{
			string GetSortOfEnergy_ = default(string);
			switch (Index)
			{
				case 0:
					GetSortOfEnergy_ = "Wh";
					break;
				case 1:
					GetSortOfEnergy_ = "kWh";
					break;
				case 2:
					GetSortOfEnergy_ = "MWh";
					break;
				case 3:
					GetSortOfEnergy_ = "Wh/m²";
					break;
				case 4:
					GetSortOfEnergy_ = "kWh/m²";
					break;
				case 5:
					GetSortOfEnergy_ = SpecialMulti.Name_1 + "Wh";
					break;
				case 6:
					GetSortOfEnergy_ = SpecialMulti.Name_1 + "Wh/m²";
					break;
				case 7:
					GetSortOfEnergy_ = SpecialMulti.Name_2 + "Wh";
					break;
				case 8:
					GetSortOfEnergy_ = SpecialMulti.Name_2 + "Wh/m²";
					break;
				case 9:
					GetSortOfEnergy_ = "MWh/m²";
					break;
				case 10:
					GetSortOfEnergy_ = "GWh";
					break;
				default:
					GetSortOfEnergy_ = "Error-sortname:VALVIREX_energy ";
					break;
			}
			return GetSortOfEnergy_;
		}

		public string GetSortOfPower(int Index)
		{
			string GetSortOfPower_ = default(string);
			switch (Index)
			{
				case 0:
					GetSortOfPower_ = "W";
					break;
				case 1:
					GetSortOfPower_ = "kW";
					break;
				case 2:
					GetSortOfPower_ = "MW";
					break;
				case 3:
					GetSortOfPower_ = "W/m²";
					break;
				case 4:
					GetSortOfPower_ = "kW/m²";
					break;
				case 5:
					GetSortOfPower_ = SpecialMulti.Name_1 + "W";
					break;
				case 6:
					GetSortOfPower_ = SpecialMulti.Name_1 + "W/m²";
					break;
				case 7:
					GetSortOfPower_ = SpecialMulti.Name_2 + "W";
					break;
				case 8:
					GetSortOfPower_ = SpecialMulti.Name_2 + "W/m²";
					break;
				case 9:
					GetSortOfPower_ = "MW/m²";
					break;
				case 10:
					GetSortOfPower_ = "GW";
					break;
				default:
					GetSortOfPower_ = "Error-sortname:VALVIREX_power ";
					break;
			}
			return GetSortOfPower_;
		}

		public string GetSortOfWater(int Index)
		{
			string GetSortOfWater_ = default(string);
			switch (Index)
			{
				case 0:
					GetSortOfWater_ = "m3/h";
					break;
				case 1:
					GetSortOfWater_ = "m3/h";
					break;
				case 2:
					GetSortOfWater_ = "m3/h";
					break;
				case 3:
					GetSortOfWater_ = "m3/h,m²";
					break;
				case 4:
					GetSortOfWater_ = "m3/h,m²";
					break;
				case 5:
					GetSortOfWater_ = SpecialMulti.Name_1 + "m3/h";
					break;
				case 6:
					GetSortOfWater_ = SpecialMulti.Name_1 + "m3/h,m²";
					break;
				case 7:
					GetSortOfWater_ = SpecialMulti.Name_2 + "m3/h";
					break;
				case 8:
					GetSortOfWater_ = SpecialMulti.Name_2 + "m3/h,m²";
					break;
				case 9:
					GetSortOfWater_ = "m3/h,m²";
					break;
				case 10:
					GetSortOfWater_ = "m3/h";
					break;

				default:
					GetSortOfWater_ = "Error-sortname:VALVIREX_power ";
					break;
			}
			return GetSortOfWater_;
		}



		/// <summary>
		/// Converts a stored value to the scale an index names: 1 and 2 divide by 1000 and 1000000,
		/// 3 and 4 also divide by the area, floored at 1E-10 so a zero area gives no division by
		/// zero, and 5 to 8 divide by SpecialMulti's Value_1 or Value_2. Example: 2500000 at index
		/// 4 with an area of 1000 gives 2.5. Unknown indices give 0.
		/// </summary>
		public double GetValueWithSort_Ext(int SortIndex, double Indata)
		{
			double GetValueWithSort_Ext_ = default(double);
			double value;
			switch (SortIndex)
			{
				case 0:
					value = Indata;
					break;
				case 1:
					value = Indata / 1000;
					break;
				case 2:
					value = Indata / 1000000;
					break;
				case 3:
					value = Indata / Module1.Max_(0.0000000001, SpecialMulti.AreaOfBuilding);
					break;
				case 4:
					value = Indata / 1000 / Module1.Max_(0.0000000001, SpecialMulti.AreaOfBuilding);
					break;

				case 5:
					double indexParam = SpecialMulti.Value_1;
					value = Indata / indexParam;
					break;
				case 6:
					double indexParam1 = SpecialMulti.Value_1;
					value = Indata / indexParam1 / Module1.Max_(0.0000000001, SpecialMulti.AreaOfBuilding);
					break;
				case 7:
					double indexParam2 = SpecialMulti.Value_2;
					value = Indata / indexParam2;
					break;
				case 8:
					double indexParam3 = SpecialMulti.Value_2;
					value = Indata / indexParam3 / Module1.Max_(0.0000000001, SpecialMulti.AreaOfBuilding);
					break;
				case 9:
					value = Indata / 1000000 / Module1.Max_(0.0000000001, SpecialMulti.AreaOfBuilding);
					break;
				case 10:
					value = Indata / 1000000000;
					break;
				default:
					value = 0;
					break;
			}
			GetValueWithSort_Ext_ = value;
			return GetValueWithSort_Ext_;
		}

		/// <summary>
		/// Turns a value shown in an index's scale into the scale of index 1, a thousandth of the
		/// value GetValueWithSort_Ext was given: GetCleanValue_Ext(0, 2500) and
		/// GetCleanValue_Ext(2, 0.0025) both give 2.5, and at index 4 with an area of 1000, 2.5
		/// gives 2500. Unknown indices give 0.
		/// </summary>
		public double GetCleanValue_Ext(int SortIndex, double Indata)
		{
			double GetCleanValue_Ext_ = default(double);
			double value;

			switch (SortIndex)
			{
				case 0:
					value = Indata / 1000;
					break;
				case 1:
					value = Indata;
					break;
				case 2:
					value = Indata * 1000;
					break;
				case 3:
					value = Indata / 1000 * Module1.Max_(0.0000000001, SpecialMulti.AreaOfBuilding);
					break;
				case 4:
					value = Indata * Module1.Max_(0.0000000001, SpecialMulti.AreaOfBuilding);
					break;

				case 5:
					double indexParam = SpecialMulti.Value_1;
					value = Indata / 1000 * indexParam;
					break;
				case 6:
					double indexParam1 = SpecialMulti.Value_1;
					value = Indata / 1000 * indexParam1 * Module1.Max_(0.0000000001, SpecialMulti.AreaOfBuilding);
					break;
				case 7:
					double indexParam2 = SpecialMulti.Value_2;
					value = Indata / 1000 * indexParam2;
					break;
				case 8:
					double indexParam3 = SpecialMulti.Value_2;
					value = Indata / 1000 * indexParam3 * Module1.Max_(0.0000000001, SpecialMulti.AreaOfBuilding);
					break;
				case 9:
					value = Indata * 1000 * Module1.Max_(0.0000000001, SpecialMulti.AreaOfBuilding);
					break;
				case 10:
					value = Indata * 1000000;
					break;
				default:
					value = 0;
					break;
			}
			GetCleanValue_Ext_ = value;
			return GetCleanValue_Ext_;
		}

		#region IDisposable Support
		protected virtual void Dispose(bool disposing)
		{
			if (disposing)
			{
				// Members are disposed only when disposing is true, the case Dispose() passes.
				DisposeMembers();
			}
		}

		public void Dispose()
		{
			// Do not change this code.  Put cleanup code in Dispose(bool disposing) above.
			Dispose(true);
			GC.SuppressFinalize(this);
		}
		#endregion

	}
}
