/*
 * Defines global-namespace value, result and project types for a cost calculation over a set of
 * measures. EnergyValue and CostValue each keep a number and its text form. They turn text into a
 * number through Module1.GetValue_ and a number into text through Module1.Get_FormText_, passing
 * Index, NoDec and SP on each call, and keep a main pair and an Acc pair side by side. Saving,
 * LCC_Class and ResultClass group such values, and Project_class holds per-measure arrays of them
 * together with prices, rates and a CurveType. In EnergyValue and CostValue, SP is a reference to
 * a shared Special_Multiplicator_class and stays null until SetSp stores one.
 */
using System;
using System.Windows.Forms;
using System.Xml.Linq;



/// <summary>
/// Holds three measure figures and rent and factor methods that take and return doubles;
/// Project_class and RentLinesss each keep an instance in their EQU field.
/// </summary>
public class Equations : IDisposable
{
   public double Investment_Measure;
    public double LifeTime_Measure;
    public double LifeSaving;
    
    public Equations()
    {
        
    }

    private void DisposeManaged()
    {
    }

    public double CalculateFactor( double Rent, double EconomicalLifetime)
    {
      
        double factor = 0.0;
    
        return factor;
    }

    public double Sub( double A1, double A2)
    {
        double num = 0.0;
       
        return num;
    }

    public double Exp( double Base, double Exp)
    {
        double num = 0.0;
       
        return num;
    }

    public double CheckPosRent( double Factor, double EconomicalLifetime)
    {
        double num = 0.0;
     
        return num;
    }

    public double CheckNegRent( double Factor, double EconomicalLifetime)
    {
        double num = 0.0;
      
        return num;
    }

    public double CalculateRent( double Factor, double EconomicalLifetime)
    {
        double num = 0.0;
      
        return num;
    }

    public double CalculateRent_( double intFaktor, double EconomicalLifetime)
    {
        double num = 0.0;
      
        return num;
    }

    public double NowValueEnergyCost( double LifeTime, double Savings, double Rent, double EnergyPriceIncrease, double Inflation)
    {
        double num = 0.0;
      
        return num;
    }

   protected virtual void Dispose(bool disposing)
    {
        if (disposing)
        {
           DisposeManaged();
        }
    }

  public void Dispose()
    {
        Dispose(true);
        GC.SuppressFinalize(this);
    }

}

/// <summary>
/// This global FontClass is a separate type from VALVIREX.FontClass even though the names match.
/// An instance of one cannot be assigned to the other; copy it field by field.
/// </summary>
public class FontClass : IDisposable
{
    public string FontName;
    public double Size;
    public bool Bold;
    public bool Italic;
    public bool Underline;
    public bool Strikeout;
    public int Color;

    public FontClass()
    {
        Reset();
    }

    private void DisposeManaged()
    {
    }

    public void Reset()
    {
      
    }

    public void Set( FontClass From)
    {
   
    }

    public bool Equal( FontClass From)
    {
        bool flag = false;
    
        return flag;
    }

   
    protected virtual void Dispose(bool disposing)
    {
        if (disposing)
        {
          DisposeManaged();
        }
    }

    public void Dispose()
    {
        Dispose(true);
        GC.SuppressFinalize(this);
    }
}


/// <summary>
/// A separate type from VALVIREX.Special_Multiplicator_class, which has extra sort fields and
/// applies defaults in its constructor. This one has no constructor, so every field starts at the
/// language default: false, null or 0.0.
/// </summary>
public class Special_Multiplicator_class : IDisposable
{
    public bool Enabled_1;
    public bool Enabled_2;
    public string Name_1;
    public string Name_2;
    public double Value_1;
    public double Value_2;
    public double Calc_Time;
    public double Calc_Rent;
    public double AreaOfBuilding;

    

    private void DisposeManaged()
    {
    }

   

    protected virtual void Dispose(bool disposing)
    {
        if (disposing)
        {
           DisposeManaged();
        }
    }

    public void Dispose()
    {
        Dispose(true);
        GC.SuppressFinalize(this);
    }

}


/// <summary>
/// Energy quantity held as both number and text. Result with Text forms the main pair, and
/// Result_Acc with Text_Acc forms the Acc pair. Both pairs convert with the same Index, NoDec and
/// SP, so changing any of these changes how both are parsed and formatted.
/// </summary>
public class EnergyValue : IDisposable
{
    public Special_Multiplicator_class SP;
    public string Name;
    public int Index;
    public int NoDec;
    public double Result;
    public double Result_Acc;
    public string Text;
    public string Text_Acc;

    /// <summary>
    /// Index starts at 1 and NoDec at 2, while Reset sets Index to 0, so a new instance and a reset
    /// one pass different Index values to Module1.
    /// </summary>
    public EnergyValue()
    {
      
        Index = 1;
        NoDec = 2;
    }

    private void DisposeManaged()
    {
    }



    /// <summary>
    /// Changes only the number; Text keeps its old content until Set_Text runs.
    /// </summary>
    public void SetValue( double value)
    {
        Result = value;
    }

    /// <summary>
    /// Parses the current Text instead of returning Result. After SetValue(5.0) without Set_Text,
    /// it returns the figure parsed from the old Text, not 5.0. It does not store what it parses.
    /// </summary>
    public double GetValue()
    {
        double num = Module1.GetValue_(Text, Index, SP);
       
        return num;
    }

    /// <summary>
    /// Stores the input and parses it into Result in one step, so the main pair agrees afterwards;
    /// the Acc pair is untouched.
    /// </summary>
    public void SetValueFromText(string inputText)
    {
        Text = inputText;
        Result = Module1.GetValue_(Text, Index, SP);
    }

    /// <summary>
    /// Same as SetValueFromText, but it sets only Text_Acc and Result_Acc.
    /// </summary>
    public void SetAcc_ValueFromText(string inputText)
    {
        Text_Acc = inputText;
        Result_Acc = Module1.GetValue_(Text_Acc, Index, SP);
    }

    /// <summary>
    /// Formats Result rather than returning Text, so it reflects SetValue at once without changing
    /// Text.
    /// </summary>
    public string GetText()
    {
        string text = Module1.Get_FormText_(Result, Index, NoDec, SP);
       
        return text;
    }

    public string GetText_Acc()
    {
        string text = Module1.Get_FormText_(Result_Acc, Index, NoDec, SP);
      
        return text;
    }

    /// <summary>
    /// Stores the reference, not a copy, so later changes to that Special_Multiplicator_class reach
    /// every value that holds it.
    /// </summary>
    public void SetSp( Special_Multiplicator_class SP_)
    {
       SP = SP_;
    }

    /// <summary>
    /// Clears Name and the main pair and sets Index to 0 and NoDec to 2. Result_Acc, Text_Acc and
    /// SP keep their values, so ClearResult and ClearText are also needed to empty the Acc pair.
    /// </summary>
    public void Reset()
    {
      
        Name = "";
        Index = 0;
        NoDec = 2;
        Result = 0.0;
        Text = "";
    }

    /// <summary>
    /// Zeroes both numbers but keeps both texts, so GetValue still parses the old Text.
    /// </summary>
    public void ClearResult()
    {
       
        Result = 0.0;
        Result_Acc = 0.0;
    }

    /// <summary>
    /// Empties both texts and keeps both numbers, so Set_Text can rebuild the texts from them.
    /// </summary>
    public void ClearText()
    {
       
        Text = "";
        Text_Acc = "";
    }

    /// <summary>
    /// Rebuilds both texts from the numbers, the reverse of the FromText setters. Use it after
    /// SetValue or ClearResult so that Text agrees with Result again.
    /// </summary>
    public void Set_Text()
    {
        Text = Module1.Get_FormText_(Result, Index, NoDec, SP);
        Text_Acc = Module1.Get_FormText_(Result_Acc, Index, NoDec, SP);
    }

    
    protected virtual void Dispose(bool disposing)
    {
        if (disposing)
        {
           DisposeManaged();
        }
    }

    public void Dispose()
    {
        Dispose(true);
        GC.SuppressFinalize(this);
    }

}


/// <summary>
/// Same number-and-text pairing as EnergyValue, with the same conversion calls. It has the same
/// difference between the constructor's Index 1 and Reset's Index 0. The two classes share no base
/// type, so a change to one is not picked up by the other.
/// </summary>
public class CostValue : IDisposable
{
    public Special_Multiplicator_class SP;
    public string Name;
    public int Index;
    public int NoDec;
    public double Result;
    public double Result_Acc;
    public string Text;
    public string Text_Acc;

    public CostValue()
    {
     
        Index = 1;
        NoDec = 2;
        Result = 0.0;
    }

    private void DisposeManaged()
    {
    }

   

    public void SetValue( double value)
    {
       Result = value;
    }

    public double GetValue()
    {
        double num = Module1.GetValue_(Text, Index, SP);
      
        return num;
    }

    public void SetValueFromText( string inputText)
    {
        Text = inputText;
        Result = Module1.GetValue_(Text, Index, SP);
    }

    /// <summary>
    /// Parses into the Acc pair only; Text and Result are left as they were.
    /// </summary>
    public void SetAcc_ValueFromText( string inputText)
    {
        Text_Acc = inputText;
        Result_Acc = Module1.GetValue_(Text_Acc, Index, SP);
    }

    public string GetText()
    {
        string text = Module1.Get_FormText_(Result, Index, NoDec, SP);
      
        return text;
    }

    /// <summary>
    /// Formats Result_Acc with the same Index, NoDec and SP as the main pair, without touching
    /// Text_Acc.
    /// </summary>
    public string GetText_Acc()
    {
        string text = Module1.Get_FormText_(Result_Acc, Index, NoDec, SP);
      
        return text;
    }

    public void SetSp( Special_Multiplicator_class SP_)
    {
       SP = SP_;
    }

    public void Reset()
    {
       
        Name = "";
        Index = 0;
        NoDec = 2;
        Result = 0.0;
        Text = "";
    }

    public void ClearResult()
    {
       
        Result = 0.0;
        Result_Acc = 0.0;
    }

    public void ClearText()
    {
       
        Text = "";
        Text_Acc = "";
    }

    public void Set_Text()
    {
        Text = Module1.Get_FormText_(Result, Index, NoDec, SP);
        Text_Acc = Module1.Get_FormText_(Result_Acc, Index, NoDec, SP);
    }

   

    protected virtual void Dispose(bool disposing)
    {
        if (disposing)
        {
          DisposeManaged();
        }
    }

    public void Dispose()
    {
        Dispose(true);
        GC.SuppressFinalize(this);
    }

}

/// <summary>
/// Before and after cost and energy values for one saving, plus a price. Price is declared as
/// ValueType, so a struct stored there is boxed and must be cast back to its own type to read it.
/// The constructor assigns nothing, so every field starts null.
/// </summary>
public class Saving : IDisposable
{
    public Special_Multiplicator_class SP;
    public ValueType Price;
    public CostValue Cost;
    public EnergyValue Energy;
    public CostValue Cost_After;
    public EnergyValue Energy_After;

    public Saving()
    {
    }

    private void DisposeManaged()
    {
    }

    public void SetSp( Special_Multiplicator_class SP_)
    {
    }

    public void Reset()
    {
    }

    public void Set_CostValueFromText( string inputText)
    {
    }

    public void Set_EnergyValueFromText( string inputText)
    {
    }

    public void Set_AfterCostValueFromText( string inputText)
    {
    }

    public void Set_AfterEnergyValueFromText( string inputText)
    {
    }

    public void ClearResult()
    {
    }

    public void ClearText()
    {
    }

    public void Set_Text()
    {
    }

    
    protected virtual void Dispose(bool disposing)
    {
        if (disposing)
        {
           DisposeManaged();
        }
    }

    public void Dispose()
    {
        Dispose(true);
        GC.SuppressFinalize(this);
    }

}



/// <summary>
/// Cost parts EnergyWater, Maintenance, Reinvestment and Restvalue plus a Total, each a CostValue,
/// and MaintenancePart as a plain double. The constructor creates none of them, so each CostValue
/// field starts null and MaintenancePart starts at 0.0.
/// </summary>
public class LCC_Class : IDisposable
{
    public Special_Multiplicator_class SP;
    public CostValue EnergyWater;
    public CostValue Maintenance;
    public CostValue Reinvestment;
    public CostValue Restvalue;
    public CostValue Total;
    public double MaintenancePart;

    public LCC_Class()
    {
    }

    private void DisposeManaged()
    {
    }

    public void SetSp( Special_Multiplicator_class SP_)
    {

    }

    public void Reset()
    {

    }

    public void AddResult( LCC_Class From)
    {

    }

    public void Set( double Investment, double Saving, double LifeTime)
    {
     
    }

   
    protected virtual void Dispose(bool disposing)
    {
        if (disposing)
        {
         DisposeManaged();
        }
    }

    public void Dispose()
    {
        Dispose(true);
        GC.SuppressFinalize(this);
    }

}



/// <summary>
/// Result figures as four CostValue fields; the constructor leaves them and SP null.
/// </summary>
public class ResultClass : IDisposable
{
    public Special_Multiplicator_class SP;
    public CostValue Profit;
    public CostValue NowValue_Saving;
    public CostValue Rent_Measure;
    public CostValue Rent_Acc;

    public ResultClass()
    {
   
    }

    private void DisposeManaged()
    {
    }

    public void SetSp( Special_Multiplicator_class SP_)
    {
    }

    public void Reset()
    {
     
    }

    public void Set_Text()
    {
   
    }

   
    protected virtual void Dispose(bool disposing)
    {
        if (disposing)
        {
          DisposeManaged();
        }
    }

   
    public void Dispose()
    {
        Dispose(true);
        GC.SuppressFinalize(this);
    }

}




/// <summary>
/// Appearance of one curve entry: flags for what to write, a font and font color, line and point
/// styles, and the values dX and dY.
/// </summary>
public class CorrectionType : IDisposable
{
    public bool Activated;
    public bool Enabled;
    public bool WriteName;
    public bool WriteNo;
    public bool WriteRent;
    public int FontColor;
    public FontClass Font;
    public int LineType;
    public int LineColor;
    public double LineWidth;
    public int PointType;
    public double PointSize;
    public int PointColor;
    public double PointLineWidth;
    public int PointLineColor;
    public double dX;
    public double dY;

    public CorrectionType()
    {

    }

    /// <summary>
    /// Disposes the Font this instance references, if there is one; the null check covers a Font
    /// that was never assigned. Font is a public field, so a FontClass shared with another object
    /// through assignment is disposed for that object as well.
    /// </summary>
    private void DisposeManaged()
    {
        IDisposable obj2 = this.Font;

        if (obj2 != null)
        {
            obj2.Dispose();
        }
    }

    public void Reset()
    {
       
    }

    public void Set( CorrectionType From)
    {
       
    }

    public bool Equal( CorrectionType From)
    {
        bool flag = true;
      
        return flag;
    }

   
    protected virtual void Dispose(bool disposing)
    {
        if (disposing)
        {
          DisposeManaged();
        }
    }

    public void Dispose()
    {
        Dispose(true);
        GC.SuppressFinalize(this);
    }

}



/// <summary>
/// Two arrays of CorrectionType and a single Std entry. Disposing a CurveType does not dispose the
/// CorrectionType entries it holds.
/// </summary>
public class CurveType : IDisposable
{
    public CorrectionType[] Correction;
    public CorrectionType[] Correction_Temp;
    public CorrectionType Std;

    public CurveType()
    {
      
    }

    private void DisposeManaged()
    {
    }

    public void Reset()
    {
    }

    public void Reset_Temp()
    {
    }

    public void SetTemp()
    {
    }

    public void SetStd()
    {
    }

    public void SetStd_Safe()
    {
    }

    protected virtual void Dispose(bool disposing)
    {
        if (disposing)
        {
         DisposeManaged();
        }
    }

    public void Dispose()
    {
        Dispose(true);
        GC.SuppressFinalize(this);
    }

}


/// <summary>
/// Project-wide settings, such as currency, prices, rates, calculation period and decimal
/// separator. It also holds per-measure arrays of savings, costs, results and names, plus a
/// CurveType.
/// </summary>
public class Project_class : IDisposable
{
    public Special_Multiplicator_class SpecialMulti;
    public string Currency;
    public string Sort_Savingcost;
    public string Sort_Energy;
    public string Sort_Investment;
    /// <summary>
    /// A reference of the class's own type; the constructor does not set it, so it starts null.
    /// </summary>
    public Project_class me;
    public Equations EQU;
    public bool CoolEnabled;
    public double CostIncrease;
    public double Price_Heat;
    public double Price_El;
    public double Price_Cool;
    public bool Energy_As_Input;
    public double Calc_Time;
    public double Calc_Rent;
    public double Inflation;
    public double EnergyPriceIncrease;
    public int Sort_Investment_Index;
    public int Sort_Energy_Index;
    public int Sort_Savingcost_Index;
    public int NoMeasures_Part;
    public int NoMeasures;
    public string DecimalSeparator;
    public string Name;
    public string Calced_LCC;
    public int Type;
    /// <summary>
    /// Enabled, MeasureNo and LifeTime are ValueType arrays, so each element is a boxed struct.
    /// Reading one needs a cast to the exact stored type, such as (bool)Enabled[0]; a cast to any
    /// other type throws InvalidCastException.
    /// </summary>
    public ValueType[] Enabled;
    public ValueType[] MeasureNo;
    public string[] MeasureName;
    public Saving[] Saving_Total;
    public Saving[] Saving_Heat;
    public Saving[] Saving_El;
    public Saving[] Saving_Cool;
    public CostValue[] Saving_Aux_Cost;
    public CostValue[] Saving_Aux_Cost_After;
    public CostValue[] Investment;
    public ValueType[] LifeTime;
    public ResultClass[] Result;
    public LCC_Class[] LCC;
    public CurveType Curvetype;


    public Project_class()
    {
    }

    private void DisposeManaged()
    {
    }

    public void Reset()
    {
    }

    public void AreaOfBuilding_Set( double AreaOfBuilding)
    {
       
    }

    public double AreaOfBuilding_Get()
    {
        double areaOfBuilding = 0.0;
     
        return areaOfBuilding;
    }

    public void SetPrice( double Price_Heat, double Price_El, double Price_Cool)
    {
     
    }

    public void SetSp()
    {
      
    }

    public void ClearResult( int No)
    {
     
    }

    public void Set_Text_Total( int No)
    {
        
    }

    public void ClearText( int No)
    {
     
    }

    public double SafeSub( double X, double Y)
    {
        double num = 0.0;
       
        return num;
    }

    public void AddResult_Consumption( int No, int LastNo)
    {
       
    }

    public void AddResult( int No, int AddNo, int LastNo)
    {
      
    }

    public void AddTotal_Measure( int No)
    {
       
    }

    public void SetResultat( int No)
    {
       
    }

    public void Set_Text_Measure( int No)
    {
       
    }

    public void Set_Text_Measure_Consumption( int No)
    {
       
    }

    public void Set_Text_Total_o( int No)
    {
      
    }

    public void SetNumber( int NoMeasures_)
    {
      
    }

    public void SetAllIndex()
    {
       
    }

    public void SetOneIndex( int No)
    {

    }

    public void SwitchMeasure( int No_1, int No_2)
    {
        

    }

    public void SwitchStyle( CorrectionType[] Array, int No_1, int No_2)
    {
        
    }

    public void SwitchBool( ValueType[] Array, int No_1, int No_2)
    {
     
    }

    public void SwitchInt( ValueType[] Array, int No_1, int No_2)
    {
        

    }

    public void SwitchDouble( ValueType[] Array, int No_1, int No_2)
    {
       
    }

    public void SwitchSaving( Saving[] Array, int No_1, int No_2)
    {
     

    }

    public void SwitchResult( ResultClass[] Array, int No_1, int No_2)
    {
       

    }

    public void SwitchCost( CostValue[] Array, int No_1, int No_2)
    {
        
    }

    public void SwitchString( string[] Array, int No_1, int No_2)
    {
        

    }

    public void DeleteMeasure( int No)
    {

    }

    public bool ReDeleteMeasure()
    {
        bool flag = false;
       
        return flag;
    }

    public double GetMaxValueOfConsumption( int EnergyType, int Part)
    {
        double num = 0.0;
       

        return num;
    }

    public double GetValueOfConsumption( int EnergyType, int Part, int No)
    {
        double num = 0.0;
        

        return num;
    }

    public double CalculateRent_AccIndex2(int Index)
    {
        double rent = 0.0;
      

        return rent;
    }

    public double CalculateRent_Acc( int Index)
    {
        double rent = 0.0;

        return rent;
    }

    public double CalculateFactor( double Rent, double EconomicalLifetime)
    {
        double num = 0.0;
       
        return num;
    }

    protected virtual void Dispose(bool disposing)
    {
        if (disposing)
        {
         DisposeManaged();
        }
    }

    public void Dispose()
    {
        Dispose(true);
        GC.SuppressFinalize(this);
    }

}


/// <summary>
/// Settings for one line: a number, width, color, Rent, three flags and the two Label_ values.
/// </summary>
public class OneRentLiness : IDisposable
{
    public int No;
    public int Width;
    public bool Enable;
    public bool Demand;
    public bool DrawText;
    public int Color;
    public double Rent;
    public double Label_dX;
    public double Label_dY;

    public OneRentLiness()
    {
    }

    private void DisposeManaged()
    {
    }

    public void Reset()
    {
    }

    public void CopyOF( OneRentLiness Source)
    {
    }

    /// <summary>
    /// Takes a raw pointer to a std.ifstream, so the method is declared unsafe. Callers need an
    /// unsafe context in a build that allows unsafe code.
    /// </summary>
    public unsafe void Read(std.ifstream* ReadingFile)
    {
    }

    /// <summary>
    /// Same pointer-based pattern as Read, taking a std.ofstream instead.
    /// </summary>
    public unsafe void Save(std.ofstream* SavingFile)
    {
    }

    
    protected virtual void Dispose(bool disposing)
    {
        if (disposing)
        {
           DisposeManaged();
        }
    }

   
    public void Dispose()
    {
        Dispose(true);
        GC.SuppressFinalize(this);
    }

}



/// <summary>
/// Holds a font, an array of OneRentLiness in Line with a separate NoOfRentLines count, MaxX and
/// MaxY, and an Equations reference. SetRentLines receives a Project_class and returns a bool.
/// </summary>
public class RentLinesss : IDisposable
{
    public FontClass Font;
    public int Style;
    public int No;
    public double MaxX;
    public double MaxY;
    public int NoOfRentLines;
    public bool Show_LabelCorrection;
    public Equations EQU;
    public OneRentLiness[] Line;


  
    public RentLinesss()
    {
    }

    private void DisposeManaged()
    {
    }

    public void CopyOF( RentLinesss Source)
    {
    }

    public void Reset()
    {
    }

    /// <summary>
    /// Read and Save take raw stream pointers, as in OneRentLiness, so they also require an unsafe
    /// context.
    /// </summary>
    public unsafe void Read(std.ifstream* ReadingFile)
    {
    }

    public unsafe void Save(std.ofstream* SavingFile)
    {
    }

    public bool SetRentLines( Project_class P)
    {
        bool flag = false;

        return flag;
    }

    
    protected virtual void Dispose(bool disposing)
    {
        if (disposing)
        {
          
            DisposeManaged();
        }
    }

   
    public void Dispose()
    {
        Dispose(true);
        GC.SuppressFinalize(this);
    }
}
