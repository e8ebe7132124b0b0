/*
 * Holds one quantity in two forms, a display string and a parsed double, for both a main value
 * (Text/Result) and an Acc value (Text_Acc/Result_Acc). Text becomes a number through
 * Module1.GetValue_ and a number becomes text through Module1.Get_FormText_, both driven by
 * IndexMode and the SP object. SetValue and SetFrom change Result without touching Text, so
 * Set_Text must run to bring the strings back in step. The Cost and PowerCost accessors read SP's
 * sort indices, so SetSp must be called before them.
 */
using System;

namespace VALVIREX
{
  public class CostValue : IDisposable
  {
    /// <summary>
    /// SP is passed to every Module1 conversion and is not copied by SetFrom.
    /// </summary>
    public Special_Multiplicator_class SP;
    public string Name;
    public int IndexMode;
    public int NoDec;
    public double Result;
    public double Result_Acc;
    public string Text;
    public string Text_Acc;

    public CostValue()
    {
      this.Name = "-";
      this.IndexMode = 1;
      this.NoDec = 2;
      this.Result = 0.0;
      this.Text = "0";
      this.Text_Acc = "0";
      this.Result_Acc = 0.0;
    }

    public void SetValue(double value)
    {
      this.Result = value;
    }

    public double GetValue()
    {
      // Parses Text on each call without storing the result, so after SetValue this can differ
      // from Result.
      return Module1.GetValue_(this.Text, this.IndexMode, this.SP);
    }

    public void SetValueFromText(string inputText)
    {
      this.Text = inputText;
      // Result is re-derived from the new text at once; the Acc pair is left as it was.
      this.Result = Module1.GetValue_(this.Text, this.IndexMode, this.SP);
    }

    public void SetAcc_ValueFromText(string inputText)
    {
      this.Text_Acc = inputText;
      this.Result_Acc = Module1.GetValue_(this.Text_Acc, this.IndexMode, this.SP);
    }

    public string GetText()
    {
      return Module1.Get_FormText_(this.Result, this.IndexMode, this.NoDec, this.SP);
    }

    public string GetText_Acc()
    {
      return Module1.Get_FormText_(this.Result_Acc, this.IndexMode, this.NoDec, this.SP);
    }

    public void SetSp(Special_Multiplicator_class SP_)
    {
      this.SP = SP_;
    }

    /// <summary>
    /// Only Name, NoDec, Result and Text are restored; IndexMode, SP and the Acc pair keep their
    /// values.
    /// </summary>
    public void Reset()
    {
      this.Name = "-";
      this.NoDec = 2;
      this.Result = 0.0;
      this.Text = "0";
    }

    public void ClearResult()
    {
      this.Result = 0.0;
      this.Result_Acc = 0.0;
    }

    public void ClearText()
    {
      // Results are kept, so GetText still formats the old numbers.
      this.Text = "";
      this.Text_Acc = "";
    }

    public void Set_Text()
    {
      this.Text = Module1.Get_FormText_(this.Result, this.IndexMode, this.NoDec, this.SP);
      this.Text_Acc = Module1.Get_FormText_(this.Result_Acc, this.IndexMode, this.NoDec, this.SP);
    }

    public string GetConversion()
    {
      // Formats 1.0 with fixed mode 2 and 20 decimals, ignoring IndexMode.
      return Module1.Get_FormText_(1.0, 2, 20, this.SP);
    }

    public double PowerCost_Value()
    {
      // Dereferences SP, so a null SP throws NullReferenceException.
      return Module1.GetValueWithSort(this.Result, this.SP.Sort_Powercost_Index, this.SP);
    }

    public double Cost_Value()
    {
      return Module1.GetValueWithSort(this.Result, this.SP.Sort_Savingcost_Index, this.SP);
    }

    public double Cost_After_Value()
    {
      return Module1.GetValueWithSort(this.Result, this.SP.Sort_Savingcost_Index, this.SP);
    }

    public double PowerCost_After_Value()
    {
      return Module1.GetValueWithSort(this.Result, this.SP.Sort_Powercost_Index, this.SP);
    }

    public void SetFrom(CostValue Source)
    {
      // Everything except SP is copied, so the target keeps its own conversion settings.
      this.Name = Source.Name;
      this.IndexMode = Source.IndexMode;
      this.NoDec = Source.NoDec;
      this.Result = Source.Result;
      this.Result_Acc = Source.Result_Acc;
      this.Text = Source.Text;
      this.Text_Acc = Source.Text_Acc;
    }

    /// <summary>
    /// Holds nothing to release; kept as the override point of the dispose pattern.
    /// </summary>
    protected virtual void Dispose(bool disposing)
    {
    }

    public void Dispose()
    {
      this.Dispose(true);
      GC.SuppressFinalize((object) this);
    }
  }
}
