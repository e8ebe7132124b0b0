/*
 * Holds one quantity as display text and parsed double, for a main value and an Acc value. It
 * converts between the two through Module1 using IndexMode, NoDec and the SP object. It follows
 * the same conversion rules as CostValue but has no sort-index accessors. It also differs in its
 * defaults and in GetConversion, which formats with its own IndexMode.
 */
using System;

namespace VALVIREX
{
  public class EnergyValue : IDisposable
  {
    /// <summary>
    /// Handed to every Module1 conversion; SetFrom does not copy it.
    /// </summary>
    public Special_Multiplicator_class SP;
    public string Name;
    public int IndexMode;
    public int NoDec;
    public double Result;
    public double Result_Acc;
    public string Text;
    /// <summary>
    /// Set to "-" here and not changed by any other member of this class.
    /// </summary>
    public string PerAreaText;
    public string Text_Acc;

    public EnergyValue()
    {
      this.Name = "UNSET";
      this.IndexMode = 1;
      this.NoDec = 2;
      this.Text = "0";
      this.Text_Acc = "0";
      this.Result = 0.0;
      this.Result_Acc = 0.0;
      this.PerAreaText = "-";
    }

    public void SetValue(double value)
    {
      this.Result = value;
    }

    public double GetValue()
    {
      // Parses Text afresh without storing, so it can differ from Result after SetValue.
      return Module1.GetValue_(this.Text, this.IndexMode, this.SP);
    }

    public void SetValueFromText(string inputText)
    {
      this.Text = inputText;
      // Result follows the new text immediately; Text_Acc and Result_Acc stay unchanged.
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
    /// Name becomes empty rather than the constructor's "UNSET"; IndexMode, SP, PerAreaText and the
    /// Acc pair are untouched.
    /// </summary>
    public void Reset()
    {
      this.Name = "";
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
      this.Text = "";
      this.Text_Acc = "";
    }

    public void Set_Text()
    {
      // Regenerates both strings from the numbers, needed after SetValue or SetFrom.
      this.Text = Module1.Get_FormText_(this.Result, this.IndexMode, this.NoDec, this.SP);
      this.Text_Acc = Module1.Get_FormText_(this.Result_Acc, this.IndexMode, this.NoDec, this.SP);
    }

    public string GetConversion()
    {
      // Uses this object's IndexMode with 20 decimals to show how 1.0 converts.
      return Module1.Get_FormText_(1.0, this.IndexMode, 20, this.SP);
    }

    public void SetFrom(EnergyValue Source)
    {
      // Copies all values except SP and PerAreaText.
      this.Name = Source.Name;
      this.IndexMode = Source.IndexMode;
      this.NoDec = Source.NoDec;
      this.Result = Source.Result;
      this.Result_Acc = Source.Result_Acc;
      this.Text = Source.Text;
      this.Text_Acc = Source.Text_Acc;
    }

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
