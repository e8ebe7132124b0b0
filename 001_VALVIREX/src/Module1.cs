using System;
using System.Globalization;

namespace VALVIREX
{
	/// <summary>
	/// The library's shared arithmetic and the conversions between a stored value (Wh, W or one
	/// currency unit) and the text shown in the unit that a sort index names.
	/// </summary>
	internal static class Module1
	{
		public static double abs(double x)
		{
			return Math.Abs(x);
		}

		public static double pow(double x, double y)
		{
			return Math.Pow(x, y);
		}

		public static double log(double x)
		{
			return Math.Log(x);
		}

		public static double Max_(double a, double b)
		{
			return Math.Max(a, b);
		}

		/// <summary>
		/// Reads the number at the start of a text as Visual Basic's Val does, with a comma taken as a
		/// decimal point.
		/// </summary>
		public static double Val(string text)
		{
			return Microsoft.VisualBasic.Conversion.Val((text ?? "").Replace(',', '.'));
		}

		/// <summary>
		/// The sort index of a value's IndexMode: 1 energy and power, 2 cost, 3 investment; any
		/// other mode (0 for the rents and results in percent or plain units) is shown as it is.
		/// </summary>
		private static int SortIndex(int indexMode, Special_Multiplicator_class sp)
		{
			switch (indexMode)
			{
				case 1:
					return sp.Sort_Energy_Index;
				case 2:
					return sp.Sort_Savingcost_Index;
				case 3:
					return sp.Sort_Investment_Index;
				default:
					return 0;
			}
		}

		/// <summary>
		/// A displayed text into a stored value.
		/// </summary>
		public static double GetValue_(string text, int index, Special_Multiplicator_class sp)
		{
			return GetValueFromSort(Val(text), SortIndex(index, sp), sp);
		}

		/// <summary>
		/// A stored value into the text shown, with noDec decimals and this machine's decimal sign.
		/// </summary>
		public static string Get_FormText_(double value, int index, int noDec, Special_Multiplicator_class sp)
		{
			return GetValueWithSort(value, SortIndex(index, sp), sp).ToString("F" + noDec, CultureInfo.CurrentCulture);
		}

		/// <summary>
		/// The scale of a sort index: the stored value divided by this gives the shown one.
		/// </summary>
		private static double Scale(int sortIndex, Special_Multiplicator_class sp)
		{
			double area = Math.Max(0.0000000001, sp.AreaOfBuilding);
			switch (sortIndex)
			{
				case 0: return 1;
				case 1: return 1000;
				case 2: return 1000000;
				case 3: return area;
				case 4: return 1000 * area;
				case 5: return sp.Value_1;
				case 6: return sp.Value_1 * area;
				case 7: return sp.Value_2;
				case 8: return sp.Value_2 * area;
				case 9: return 1000000 * area;
				case 10: return 1000000000;
				default: return double.PositiveInfinity;
			}
		}

		/// <summary>
		/// A stored value into the unit that the sort index names, as Project_class.GetValueWithSort_Ext.
		/// </summary>
		public static double GetValueWithSort(double value, int sortIndex, Special_Multiplicator_class sp)
		{
			return value / Scale(sortIndex, sp);
		}

		/// <summary>
		/// The inverse of GetValueWithSort: a value in the sort index's unit back into the stored one.
		/// </summary>
		public static double GetValueFromSort(double value, int sortIndex, Special_Multiplicator_class sp)
		{
			double scale = Scale(sortIndex, sp);
			return double.IsInfinity(scale) ? 0 : value * scale;
		}

		/// <summary>
		/// The yearly growth of the operating net at the growing coefficient (in percent).
		/// </summary>
		public static double OperatingNetGrowth(double operatingNet, double rent, double growingCoef)
		{
			return operatingNet * growingCoef / 100.0;
		}
	}
}
