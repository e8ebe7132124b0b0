/*
 * Holds plain settings and text for the VALVIREX namespace: an extra line style with flags and a
 * value, the text sections of a report, a point with a mode, a font description, and sort labels
 * with two named multipliers and calculation settings. All data lives in public fields that
 * callers read and write directly. Extraline, FontClass and Special_Multiplicator_class call Reset
 * from their constructors, so Reset holds their real starting values. The copy methods overwrite
 * every field from another instance of the same class. Each class implements IDisposable through a
 * Dispose(bool) method whose DisposeManaged body is empty, so disposing releases nothing.
 */
using System;

namespace VALVIREX
{
    /// <summary>
    /// Style and state of one extra line. The constructor calls Reset, which overwrites these field
    /// initializers at once, so a new instance has Width 1 and Snap 1, not the 0 written here.
    /// </summary>
    public class Extraline : IDisposable
    {
        public int Width = 0;
        public int Type = 0;
        public int Snap = 0;
        public int Color = 0;
        /// <summary>
        /// These four flags have no initializer; their starting values come only from Reset.
        /// </summary>
        public bool Enable;
        public bool Fullline;
        public bool Investment;
        public bool Saving;
        public double Value = 0.0;

        public Extraline()
        {
            Reset();
        }

        /// <summary>
        /// Empty body: the class owns nothing disposable, so disposing has no effect on its fields.
        /// </summary>
        private void DisposeManaged()
        {
        }

        

        /// <summary>
        /// Restores every field and discards any user settings. Investment and Saving become true,
        /// Enable and Fullline become false, and Value becomes 0.0.
        /// </summary>
        public void Reset()
        {
            Width = 1;
            Type = 0;
            Snap = 1;
            Color = -65536;
            Enable = false;
            Investment = true;
            Fullline = false;
            Saving = true;
            Value = 0.0;
        }

     
        /// <summary>
        /// Standard dispose pattern; disposing is true when this is reached from Dispose(). The
        /// class declares no finalizer, so nothing here calls it with false unless a derived class
        /// does.
        /// </summary>
        protected virtual void Dispose(bool disposing)
        {
            if (disposing)
            {
               DisposeManaged();
            
            }
        }

        
        /// <summary>
        /// Runs the managed cleanup, then tells the garbage collector to skip finalization for this
        /// object. Calling it twice just repeats the empty cleanup.
        /// </summary>
        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }

    }


    /// <summary>
    /// Text of a report: one string per section, plus two picture strings and a version. Every
    /// field except version starts as a single space, not an empty string, and version starts as
    /// "unset". The constructor adds nothing, so these initializers are the only defaults.
    /// </summary>
    public class Report : IDisposable
    {
        public string property = " ";
        public string propertyowner = " ";
        public string konsults = " ";
        public string buildyear = " ";
        public string typical_using = " ";
        public string description = " ";
        public string indoorclimate = " ";
        public string airquality = " ";
        public string sound_light = " ";
        public string districtheat = " ";
        public string ventilation = " ";
        public string cooling = " ";
        public string groundheat = " ";
        public string controlling = " ";
        public string specenergy_All = " ";
        public string specenergy_FE = " ";
        public string specenergy_HE = " ";
        public string specenergy_HEL = " ";
        public string specenergy_VE = " ";
        public string specenergy_CO = " ";
        public string description_spec = " ";
        public string description_end = " ";
        public string picture_1 = " ";
        public string picture_2 = " ";
        public string version = "unset";
        public string Building_construction_1 = " ";
        public string Building_construction_2 = " ";
        public string Heating_system = " ";
        public string HVAC_system = " ";
        public string Equipment = " ";
        public string Other_system = " ";
        public string Energy_use = " ";

        public Report()
        {
           
        }

        private void DisposeManaged()
        {
        }

        /// <summary>
        /// Overwrites every field from Source, version included. Strings are immutable, so sharing
        /// the references leaves the two reports independent. A null Source throws
        /// NullReferenceException at the first assignment. A field added to the class keeps its old
        /// value in copies unless it is also added here.
        /// </summary>
        public void CopyOf(Report Source)
        {
            property = Source.property;
            propertyowner = Source.propertyowner;
            konsults = Source.konsults;
            buildyear = Source.buildyear;
            typical_using = Source.typical_using;
            description = Source.description;
            indoorclimate = Source.indoorclimate;
            airquality = Source.airquality;
            sound_light = Source.sound_light;
            districtheat = Source.districtheat;
            ventilation = Source.ventilation;
            cooling = Source.cooling;
            groundheat = Source.groundheat;
            controlling = Source.controlling;
            specenergy_All = Source.specenergy_All;
            specenergy_FE = Source.specenergy_FE;
            specenergy_HE = Source.specenergy_HE;
            specenergy_HEL = Source.specenergy_HEL;
            specenergy_VE = Source.specenergy_VE;
            specenergy_CO = Source.specenergy_CO;
            description_spec = Source.description_spec;
            description_end = Source.description_end;
            picture_1 = Source.picture_1;
            picture_2 = Source.picture_2;
            version = Source.version;
            Building_construction_1 = Source.Building_construction_1;
            Building_construction_2 = Source.Building_construction_2;
            Heating_system = Source.Heating_system;
            HVAC_system = Source.HVAC_system;
            Equipment = Source.Equipment;
            Other_system = Source.Other_system;
            Energy_use = Source.Energy_use;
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
    /// Coordinate pair with an integer Mode; the constructor sets all three to zero, the same as
    /// the language defaults.
    /// </summary>
    public class Point : IDisposable
    {
        public double X;
        public double Y;
        public int Mode;

        public Point()
        {
            X = 0.0;
            Y = 0.0;
            Mode = 0;
        }

        private void DisposeManaged()
        {
        }

        /// <summary>
        /// Copies X, Y and Mode from From; From must not be null.
        /// </summary>
        public void CopyOF(Point From)
        {
            X = From.X;
            Y = From.Y;
            Mode = From.Mode;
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
    /// Font description. The constructor calls Reset, so a new instance is Arial at size 12.0 with
    /// all four style flags off.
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
            FontName = "Arial";
            Size = 12.0;
            Bold = false;
            Italic = false;
            Underline = false;
            Strikeout = false;
            Color = -16777216;
        }

        /// <summary>
        /// Set and CopyOF copy the same seven fields in the same way and are interchangeable. A
        /// field added to the class has to go into both of them and into Equal.
        /// </summary>
        public void Set(FontClass From)
        {
            FontName = From.FontName;
            Size = From.Size;
            Bold = From.Bold;
            Italic = From.Italic;
            Underline = From.Underline;
            Strikeout = From.Strikeout;
            Color = From.Color;
        }

        /// <summary>
        /// Returns true only when all seven fields match. Every comparison still runs after a
        /// mismatch, which does not change the result. FontName uses string value equality, so case
        /// matters. Size is compared exactly, so 12.0 and 12.0000001 count as different. A null
        /// From throws NullReferenceException.
        /// </summary>
        public bool Equal(FontClass From)
        {
            bool flag = true;

            if (FontName != From.FontName)
            {
                flag = false;
            }

            if (Size != From.Size)
            {
                flag = false;
            }

            if (Bold != From.Bold)
            {
                flag = false;
            }

            if (Italic != From.Italic)
            {
                flag = false;
            }

            if (Underline != From.Underline)
            {
                flag = false;
            }

            if (Strikeout != From.Strikeout)
            {
                flag = false;
            }

            if (Color != From.Color)
            {
                flag = false;
            }
            return flag;
        }

        public void CopyOF(FontClass From)
        {
            FontName = From.FontName;
            Size = From.Size;
            Bold = From.Bold;
            Italic = From.Italic;
            Underline = From.Underline;
            Strikeout = From.Strikeout;
            Color = From.Color;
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
    /// Sort labels with their indices, two enable flags with names and values, and the settings
    /// Calc_Time, Calc_Rent and AreaOfBuilding. The constructor applies Reset, so new instances
    /// start from its values.
    /// </summary>
    public class Special_Multiplicator_class : IDisposable
    {
        public string Sort_Savingcost;
        public string Sort_Energy;
        public string Sort_Investment;
        public int Sort_Investment_Index;
        public int Sort_Energy_Index;
        public int Sort_Savingcost_Index;
        public string Sort_Powercost;
        public int Sort_Powercost_Index;
        public string Sort_Power;
        public int Sort_Power_Index;
        public string Sort_Water;
        public int Sort_Water_Index;
        public bool Enabled_1;
        public bool Enabled_2;
        public string Name_1;
        public string Name_2;
        public double Value_1;
        public double Value_2;
        public double Calc_Time;
        public double Calc_Rent;
        public double AreaOfBuilding;

        public Special_Multiplicator_class()
        {
            Reset();
        }

        private void DisposeManaged()
        {
        }

        

        /// <summary>
        /// Restores defaults: every sort label is "-", every index is 1 except Sort_Water_Index,
        /// which is 0, and both names are "k". Both values and AreaOfBuilding become 1000.0,
        /// Calc_Time 10.0 and Calc_Rent 5.0. Sort_Power_Index is not assigned here, so it keeps its
        /// current value, which is 0 on a new instance.
        /// </summary>
        public void Reset()
        {
            Sort_Savingcost = "-";
            Sort_Energy = "-";
            Sort_Investment = "-";
            Sort_Investment_Index = 1;
            Sort_Energy_Index = 1;
            Sort_Savingcost_Index = 1;
            Sort_Powercost = "-";
            Sort_Powercost_Index = 1;
            Sort_Power = "-";
            Sort_Water = "-";
            Sort_Water_Index = 0;
            Enabled_1 = false;
            Enabled_2 = false;
            Name_1 = "k";
            Name_2 = "k";
            Value_1 = 1000.0;
            Value_2 = 1000.0;
            Calc_Time = 10.0;
            Calc_Rent = 5.0;
            AreaOfBuilding = 1000.0;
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

}
