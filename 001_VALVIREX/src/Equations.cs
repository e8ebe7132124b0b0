/*
 * Financial formulas for measures: present-value annuity factors, annuity factors for a payment
 * that grows each year, discounting of single amounts, and searches that recover an interest rate
 * from a target factor. CalculateFactor takes the rate as a fraction and is the building block the
 * rate solvers call again and again; the Now* methods take rates in percent. The rate solvers
 * first bracket the rate by stepping through powers of ten and then bisect. They return the rate
 * in percent, or a sentinel such as -9999 or 99999 when the inputs are degenerate. The
 * project-level solvers read investments, savings and lifetimes from Project_class arrays indexed
 * from 1.
 */
using System;
using System.Runtime.InteropServices;

namespace VALVIREX
{
  public class Equations : IDisposable
  {
    public double Investment_Measure;
    public double LifeTime_Measure;
    public double LifeSaving;

    public Equations()
    {
      this.Investment_Measure = 0.0;
      this.LifeTime_Measure = 0.0;
    }

    /// <summary>
    /// Present-value annuity factor (1 - (1+R)^-n)/R, computed as 1/R - 1/(R(1+R)^n) with R a
    /// fraction. Example: R 0.1, n 2 gives left 1.21, right 0.121, and 10 - 8.2645 = 1.7355, which
    /// equals 1/1.1 + 1/1.21. A near-zero R returns n, the limit of the formula; a vanishing
    /// denominator returns -1.
    /// </summary>
    public double CalculateFactor(double R, double EconomicalLifetime)
    {
      double num = 1.0 + R;
      double left = Module1.pow(num, EconomicalLifetime);
      // When the base 1+R is negative and the power came out positive, the sign is flipped so left
      // carries the sign of the base.
      if (num < 0.0 && left > 0.0)
        left = -left;
      double right = R * left;
      double num1;
      if (Math.Abs(R) > 1E-50)
      {
        if (Math.Abs(right) > 1E-50)
        {
          double num2 = 1.0 / R;
          double num3 = 1.0 / right;
          num1 = num2 - num3;
        }
        else
          num1 = -1.0;
      }
      else
        num1 = EconomicalLifetime;
      return num1;
    }

    public double Sub(double A1, double A2)
    {
      return A1 - A2;
    }

    public double Exp(double Base, double Exp)
    {
      return Module1.pow(Base, Exp);
    }

    /// <summary>
    /// Sum over t = 1..year of q^t with q = (1+increase)/(1+rent), written as (1 - q^year)/(1/q -
    /// 1), with rates as fractions. Example: rent 0.1, increase 0.05, year 1 gives num4 0.047619,
    /// num5 0.045455 and a result of 0.954545, which is q.
    /// </summary>
    public double CalculateFactor_IncreasedRent(int year, double rent, double increase)
    {
      double num1;
      if (Math.Abs(increase) < 1E-10)
      {
        // A near-zero increase returns the rent argument itself.
        num1 = rent;
      }
      else
      {
        if (year < 1)
        {
          num1 = 0.0;
        }
        else
        {
          double num2 = 1.0 + increase;
          double num3 = 1.0 + rent;
          if (Math.Abs(num2) < 1E-10)
          {
            num1 = 0.0;
          }
          else if (Math.Abs(num3) < 1E-10)
          {
            // 1e10 is returned when 1+rent vanishes and also when the magnitude of year exceeds
            // 1000.
            num1 = 10000000000.0;
          }
          else if (Math.Abs(year) > 1000)
          {
            num1 = 10000000000.0;
          }
          else
          {
            double num4 = num3 / num2 - 1.0;
            if (Math.Abs(num4) < 1E-10)
            {
              // Equal growth and rent make num4 zero, so 0 is returned instead of dividing.
              num1 = 0.0;
            }
            else
            {
              double num5 = 1.0 - Module1.pow(num2 / num3, year);
              num1 = num5 / num4;
            }
          }
        }
      }
      return num1;
    }

    /// <summary>
    /// Ratio of the growing-payment factor to the plain annuity factor at the same rent. Example:
    /// year 1, rent 0.1, increase 0.05 gives 0.954545 / 0.909091 = 1.05. An increase of exactly
    /// zero returns 1, and a near-zero plain factor returns 0.
    /// </summary>
    public double InverseRent(int year, double rent, double increase)
    {
      double num1;
      if (increase == 0.0)
      {
        num1 = 1.0;
      }
      else
      {
        double factor = this.CalculateFactor(rent, year);
        if (Math.Abs(factor) < 1E-10)
        {
          num1 = 0.0;
        }
        else
        {
          double num2 = this.CalculateFactor_IncreasedRent(year, rent, increase);
          num1 = num2 / factor;
        }
      }
      return num1;
    }

    /// <summary>
    /// Brackets a positive rate from above. The annuity factor falls as the rate rises, so the rate
    /// steps down one decade at a time from 10^4 until the factor reaches Factor. It then returns
    /// the previous decade, whose factor is still below Factor. Example: n 10, Factor 5: rate 1
    /// gives 0.999 and rate 0.1 gives 6.14, so 1 is returned.
    /// </summary>
    public double CheckPosRent(double Factor, double EconomicalLifetime)
    {
      double num1 = 5.0;
      double num2 = Module1.pow(10.0, num1);
      double factor = this.CalculateFactor(num2, EconomicalLifetime);
      int num3 = 0;
      double num5;
      do
      {
        --num1;
        num5 = num2;
        num2 = Module1.pow(10.0, num1);
        factor = this.CalculateFactor(num2, EconomicalLifetime);
        ++num3;
      }
      while (factor < Factor && num3 < 100);
      return num5;
    }

    /// <summary>
    /// Steps the rate -10^k toward zero from -10^4. It stops once the factor reaches Factor, stops
    /// falling, or after 100 steps, and returns the last rate tried rather than the one before it.
    /// </summary>
    public double CheckNegRent(double Factor, double EconomicalLifetime)
    {
      double num1 = 5.0;
      double num2 = -Module1.pow(10.0, num1);
      double factor = this.CalculateFactor(num2, EconomicalLifetime);
      int num3 = 0;
      double num4;
      do
      {
        --num1;
        num2 = -Module1.pow(10.0, num1);
        num4 = factor;
        factor = this.CalculateFactor(num2, EconomicalLifetime);
        ++num3;
      }
      while (factor < Factor && factor < num4 && num3 < 100);
      return -Module1.pow(10.0, num1);
    }

    /// <summary>
    /// Inverts CalculateFactor: finds the fractional rate whose annuity factor over
    /// EconomicalLifetime equals Factor and returns it in percent. Example: Factor 6.1446 with
    /// lifetime 10 converges near 0.1 and returns about 10.
    /// </summary>
    public double CalculateRent(double Factor, double EconomicalLifetime)
    {
      double num3;
      // -9999 flags a zero lifetime and 99999 a Factor below 0.001 in magnitude.
      if (Math.Abs(EconomicalLifetime) < 1E-22)
      {
        num3 = -9999.0;
      }
      else
      {
        double num4 = Factor / EconomicalLifetime;
        if (this.NotSmallDouble(EconomicalLifetime))
        {
          num3 = -9999.0;
        }
        else if (Math.Abs(Factor) < 0.001)
        {
          num3 = 99999.0;
        }
        else if (num4 == 1.0)
        {
          // A factor equal to the lifetime is the zero-rate limit of CalculateFactor, so 0 percent
          // is returned.
          num3 = 0.0;
        }
        else
        {
          double num5;
          double num6;
          double num7;
          // A factor above the lifetime needs a negative rate and one below it a positive rate.
          // num6 holds the positive bracket width, which is the first bisection step.
          if (Factor > EconomicalLifetime)
          {
            num7 = this.CheckNegRent(Factor, EconomicalLifetime);
            num5 = this.CalculateFactor(num7, EconomicalLifetime);
            num6 = -num7;
          }
          else
          {
            num7 = this.CheckPosRent(Factor, EconomicalLifetime);
            num5 = this.CalculateFactor(num7, EconomicalLifetime);
            num6 = num7;
          }
          int num9 = 0;
          double num10 = 1000.0;
          while (num10 > 0.0001 && num9 < 1000)
          {
            // Bisection halves the step each pass. It moves the rate down while the factor is
            // still below the target, since a lower rate raises the factor, and moves it up
            // otherwise. It ends at a relative error of 1e-4 or after 1000 steps.
            num6 /= 2.0;
            ++num9;
            num7 = num5 < Factor ? num7 - num6 : num7 + num6;
            num5 = this.CalculateFactor(num7, EconomicalLifetime);
            num10 = Math.Abs((num5 - Factor) / Factor);
          }
          num3 = num7 * 100.0;
        }
      }
      return num3;
    }

    /// <summary>
    /// Rate for a whole project over measures 1..P.NoMeasures. It searches for the rate at which
    /// the investment-weighted sum of each measure's annuity factor equals total investment divided
    /// by total savings, and returns it in percent.
    /// </summary>
    public double CalculateRent_Acc(Project_class P, int Index)
    {
      double num1 = 0.0;
      double num2 = 0.0;
      double num3 = 0.0;
      double num4 = 0.0;
      for (int No = 1; No <= P.NoMeasures; ++No)
      {
        num2 += P.Saving_Total[No].Cost.Result;
        num1 += P.Investment[No].Result;
        num3 += P.LifeTime[No] * P.Saving_Total[No].Cost.Result;
        num4 += P.Investment[No].Result / P.LifeTime[No] * P.Saving_Total[No].Cost.Result / P.LifeTime[No];
      }
      // num3 becomes the savings-weighted mean lifetime; with zero total savings the next division
      // gives infinity or NaN under double arithmetic.
      if (num2 > 0.0)
        num3 /= num2;
      double lower_factor_limit = num1 / num2;
      double num6;
      if (Math.Abs(num3) < 1E-22)
      {
        num6 = -9999.0;
      }
      else if (this.NotSmallDouble(num3))
      {
        num6 = -9999.0;
      }
      else if (Math.Abs(lower_factor_limit) < 0.001)
      {
        num6 = 99999.0;
      }
      else if (num4 == 1.0)
      {
        num6 = 0.0;
      }
      else
      {
        double num11 = 0.0;
        // A rate of -1e-6 sits next to zero, where each factor is about its lifetime, so num11
        // starts near the sum of investment times lifetime.
        for (int No = 1; No <= P.NoMeasures; ++No)
          num11 += P.Investment[No].Result * this.CalculateFactor(-1E-06, P.LifeTime[No]);
        double num7;
        double num10;
        // A target above that sum leads to negative rates. The rate -10^k is stepped from -1000
        // toward zero while the sum stays below the target, for at most 100 steps and while the
        // rate is below -1e-6.
        if (lower_factor_limit > num11)
        {
          double num12 = 4.0;
          double num13 = -Module1.pow(10.0, num12);
          int num14 = 0;
          while (num11 < lower_factor_limit && num14 < 100 && num13 < -1E-06)
          {
            --num12;
            num13 = -Module1.pow(10.0, num12);
            ++num14;
            num11 = 0.0;
            for (int No = 1; No <= P.NoMeasures; ++No)
              num11 += P.Investment[No].Result * this.CalculateFactor(num13, P.LifeTime[No]);
          }
          num7 = num13;
          num10 = -num13;
        }
        else
        {
          // Otherwise 10^k is lowered from 1000 until the sum reaches the target. The rate then
          // goes back up one decade, so the bracket starts where the sum is still below it.
          // Starting num12 below the limit makes the loop run at least once.
          double num12 = lower_factor_limit - 1.0;
          double num13 = 4.0;
          double num14 = Module1.pow(10.0, num13);
          int num15 = 0;
          while (num12 < lower_factor_limit && num15 < 100)
          {
            --num13;
            num14 = Module1.pow(10.0, num13);
            ++num15;
            num12 = 0.0;
            for (int No = 1; No <= P.NoMeasures; ++No)
              num12 += P.Investment[No].Result * this.CalculateFactor(num14, P.LifeTime[No]);
          }
          ++num13;
          num14 = Module1.pow(10.0, num13);
          num12 = 0.0;
          for (int No = 1; No <= P.NoMeasures; ++No)
            num12 += P.Investment[No].Result * this.CalculateFactor(num14, P.LifeTime[No]);
          num11 = num12;
          num7 = num14;
          num10 = num14;
        }
        int num16 = 0;
        double num17 = 1000.0;
        while (num17 > 0.0001 && num16 < 1000)
        {
          double num12 = num10 / 2.0;
          ++num16;
          // A sum at or above the target raises the rate and a lower sum lowers it. The step
          // halves each pass until the relative error reaches 1e-4 or 1000 steps pass, and the
          // result is returned in percent.
          double num13 = num11 >= lower_factor_limit ? num7 + num12 : num7 - num12;
          double num14 = 0.0;
          for (int No = 1; No <= P.NoMeasures; ++No)
            num14 += P.Investment[No].Result * this.CalculateFactor(num13, P.LifeTime[No]);
          num17 = Math.Abs((num14 - lower_factor_limit) / lower_factor_limit);
          num7 = num13;
          num10 = num12;
          num11 = num14;
        }
        num6 = num7 * 100.0;
      }
      return num6;
    }

    /// <summary>
    /// Compares Faktor with the annuity factor (1 - (1+Rent)^-n)/Rent at a trial Rent. It returns
    /// Rent times 100, or ±9999 when Rent lies beyond ±1000. Rent starts at 100 and is changed only
    /// by the scan below.
    /// </summary>
    public double CalculateRent_(double intFaktor, double EconomicalLifetime)
    {
      bool flag = false;
      double Faktor = intFaktor;
      double num1 = 0.1;
      double num2 = 1.0;
      double num3 = 10.0;
      int num4 = 1;
      double num5 = 1.0;
      int num6 = 0;
      // After the first pass, num4 is 2 or the magnitude of num3 is at most 1 (a NaN also fails
      // the test), so the condition fails and the body runs once.
      while (num5 > 0.001 && Math.Abs(num3) > 1.0 && num2 > 0.001 && num4 == 1 && num6 < 100)
      {
        ++num6;
        num3 = Faktor / EconomicalLifetime;
        double num9 = 0.0;
        double Rent = 100.0;
        num5 = 100.0001;
        num2 = 1.0;
        num1 = 0.0;
        if (Math.Abs(num3) > 1.0 && num4 == 1)
        {
          num4 = 2;
          // Lowers Rent in steps of 0.1 from 0.0999 to -100 and stops at the first rate where 1 -
          // (1+Rent)^(-n/Rent) exceeds Faktor. A hit sets Rent to -9999 to end the loop.
          for (Rent = 0.0999; Rent >= -100.0; Rent -= 0.1)
          {
            if (1.0 - Module1.pow(1.0 + Rent, -EconomicalLifetime / Rent) > Faktor)
            {
              num1 = Rent + 0.1;
              Rent = -9999.0;
              num5 = 0.05;
            }
          }
          // Rent still above -9000 means the scan found no match, and Rent becomes -100.
          if (Rent > -9000.0)
          {
            Rent = -100.0;
            num5 = 50.0;
          }
        }
        num2 = 1.0;
        num5 = 1.0;
        if (Math.Abs(Rent) < 1E-22)
        {
          num9 = 0.0;
        }
        else
        {
          // A non-integer lifetime goes through Module1.log instead of a direct
          // power.
          if ((int) EconomicalLifetime != EconomicalLifetime)
          {
            num9 = (1.0 - Module1.pow(10.0, -EconomicalLifetime * Module1.log(Math.Abs(1.0 + Rent)) / Module1.log(10))) / Rent;
          }
          else if (Rent <= 1000.0)
          {
            num9 = 1.0 + Rent;
            // For a base 1+Rent inside (-1,1) with n minus log10(-Rent) above 60, Rent in percent
            // is returned instead of raising a small base to a large negative power.
            if (EconomicalLifetime > 1.0 && Math.Abs(num9) < 1.0 && EconomicalLifetime - Module1.log(-Rent) / Module1.log(10) > 60.0)
            {
              num1 = Rent * 100.0;
              flag = true;
            }
            if (!flag)
              num9 = (1.0 - Module1.pow(num9, -EconomicalLifetime)) / Rent;
          }
          // Rates beyond ±1000 are clamped to ±9999.
          if (!flag && Math.Abs(Rent) > 1000.0)
          {
            if (Rent < 0.0)
            {
              num1 = -9999.0;
              flag = true;
            }
            else
            {
              num1 = 9999.0;
              flag = true;
            }
          }
          if (!flag)
          {
            num1 = Rent * 100.0;
            if (num9 < 0.0)
            {
              if (num9 < Faktor)
                Rent += num5;
              else
                Rent -= num5;
            }
            else if (num9 > 0.0 && Rent < -1.0)
            {
              if (num9 < Faktor)
                Rent += num5;
              else
                Rent -= num5;
            }
            else if (num9 > 0.0 && num9 > Faktor)
            {
              if (num3 > 1.0)
                Rent += num5;
              else
                Rent += num5;
            }
            else if (num9 > 0.0)
            {
              if (num3 > 1.0)
                Rent -= num5;
              else
                Rent -= num5;
            }
            else if (num9 == 0.0)
            {
              if (num9 > Faktor)
                Rent += num5;
              else
                Rent -= num5;
            }
            num5 *= 0.5;
            num2 = Math.Abs((num9 - Faktor) / Faktor);
          }
        }
      }
      // Traced: a scan hit returns -9999 through the clamp, no hit returns -10000 from Rent -100,
      // and a Faktor/n ratio of at most 1 in magnitude returns 10000 from Rent 100.
      return num1;
    }

    /// <summary>
    /// Project rate over measures 1..Nr at the mean lifetime. It finds the rate whose annuity
    /// factor at that lifetime equals total investment divided by the sum of savings times
    /// lifetime, and returns it in percent. It returns -9999 when that sum is not positive or the
    /// ratio is at most 1.
    /// </summary>
    public double CalculRent_Acc_N(Project_class Project, int Nr)
    {
      double num3 = -9999.0;
      double num4 = 0.0;
      double num5 = 0.0;
      double num6 = 0.0;
      double num7 = 0.0;
      for (int No = 1; No <= Nr; ++No)
      {
        num7 += Project.Saving_Total[No].Cost.Result;
        num4 += Project.Investment[No].Result;
        double result1 = Project.Saving_Total[No].Cost.Result;
        double lifeTime = Project.LifeTime[No];
        double num8 = result1 * lifeTime;
        num6 += num8;
        num5 += Project.LifeTime[No];
      }
      // Sum of lifetimes divided by Nr. Lifetimes 10 and 20 with Nr 2 give 15.
      double num9 = num5 / Nr;
      double num10;
      // With Nr 0, num6 stays 0, so -9999 is returned before the NaN mean lifetime is ever used.
      if (num6 > 0.0)
      {
        double result2 = num4 / num6;
        if (result2 > 1.0)
        {
          // num10 starts below result2 so the decade loop runs at least once. It lowers 10^k from
          // 1000 until the factor reaches result2, and then the rate goes back up one decade.
          num10 = result2 - 1.0;
          int num12 = 4;
          double num13 = Module1.pow(10.0, num12);
          int num14;
          for (num14 = 0; num10 < result2 && num14 < 100; ++num14)
          {
            --num12;
            num13 = Module1.pow(10.0, num12);
            num10 = this.CalculateFactor(num13, num9);
          }
          int num15 = num12 + 1;
          double num16 = Module1.pow(10.0, num15);
          double num17 = this.CalculateFactor(num16, num9);
          int num18 = 0;
          double num19 = num16;
          double num20 = 1000.0;
          // This bisection stops at a relative error of 0.001 or after 100 steps, looser than
          // CalculateRent's 1e-4 and 1000.
          while (num20 > 0.001 && num18 < 100)
          {
            num19 /= 2.0;
            ++num18;
            num16 = num17 < result2 ? num16 - num19 : num16 + num19;
            num17 = this.CalculateFactor(num16, num9);
            num20 = Math.Abs((num17 - result2) / result2);
          }
          num3 = num16 * 100.0;
        }
      }
      return num3;
    }

    /// <summary>
    /// Present value of a constant yearly saving over LifeTime, at the real rate Rent - Inflation
    /// in percent. Example: Savings 100, Rent 5, Inflation 2, LifeTime 10 gives a rate of 0.03,
    /// 1.03^-10 = 0.7441, and a result of 853.0.
    /// </summary>
    public double NowValueEnergyCost(double LifeTime, double Savings, double Rent, double EnergyPriceIncrease, double Inflation)
    {
      EnergyPriceIncrease = 0.0;
      double num1;
      double rent = Rent - Inflation;
      // A non-positive lifetime or real rate returns Savings undiscounted.
      if (LifeTime > 0.0 && rent > 0.0)
      {
        double num2 = rent / 100.0;
        if (EnergyPriceIncrease == 0.0)
        {
          double num4 = Module1.pow(1.0 + num2, -LifeTime);
          // 1e20 is the sentinel for an overflowing discount term or a vanishing rate.
          if (num4 > 1E+20 || Math.Abs(num2) < 1E-20)
            num1 = 1E+20;
          else
            num1 = Savings * (1.0 - num4) / num2;
        }
        else if (Math.Abs(1.0 + num2) < 1E-20)
        {
          num1 = 1E+20;
        }
        else
        {
          double num4 = (1.0 + EnergyPriceIncrease / 100.0) / (1.0 + num2);
          if (Math.Abs(num4) < 1E-20)
          {
            num1 = 0.0;
          }
          else
          {
            double num5 = Module1.pow(num4, LifeTime);
            double num6 = 1.0 - num5;
            double num7 = 1.0 / num4 - 1.0;
            if (Math.Abs(num7) < 1E-20)
            {
              num1 = 0.0;
            }
            else
            {
              double num8 = num6 / num7;
              double num9 = Savings * num8;
              num1 = num9;
            }
          }
        }
      }
      else
        num1 = Savings;
      return num1;
    }

    /// <summary>
    /// Returns true when the magnitude of Value is below 1e-22, that is, when the value counts as
    /// zero; U1 marshals the bool as one byte.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    public bool NotSmallDouble(double Value)
    {
      int num;
      if (Math.Abs(Value) < 1E-22)
        num = 1;
      else
        num = 0;
      return num != 0;
    }

    /// <summary>
    /// Annuity factor with Rent in percent: (1 - (1+Rent/100)^-LifeTime)/(Rent/100). Example: Rent
    /// 10, LifeTime 2 gives 1.7355, the same as CalculateFactor(0.1, 2). A near-zero rent returns
    /// LifeTime, and a near-zero lifetime returns 0.
    /// </summary>
    public double NowFactor(double Rent, double LifeTime)
    {
      double num1;
      if (Math.Abs(Rent) > 1E-25)
      {
        if (Math.Abs(LifeTime) > 1E-25)
        {
          double num2 = Rent / 100.0;
          double num3 = Module1.pow(1.0 + num2, -LifeTime);
          double num4 = 1.0 - num3;
          if (Math.Abs(num2) < 1E-20)
            num1 = 1E+20;
          else
            num1 = num4 / num2;
        }
        else
          num1 = 0.0;
      }
      else if (Math.Abs(LifeTime) > 1E-25)
        num1 = LifeTime;
      else
        num1 = 0.0;
      return num1;
    }

    /// <summary>
    /// Percent-rate counterpart of CalculateFactor_IncreasedRent: the sum of q^t for t =
    /// 1..LifeTime with q = (1+Increase/100)/(1+Rent/100). Example: Rent 10, Increase 5, LifeTime 1
    /// gives q = 0.954545, which is the result.
    /// </summary>
    public double NowFactor_I(double Rent, double LifeTime, double Increase)
    {
      double num1;
      if (Math.Abs(Rent) > 1E-25)
      {
        if (Math.Abs(LifeTime) > 1E-25)
        {
          double num2 = Rent / 100.0;
          double num3 = Increase / 100.0;
          double num4 = 1.0 + num2;
          double num5 = 1.0 + num3;
          if (Math.Abs(num4) < 1E-20)
          {
            // 1 is returned when either base 1+rate vanishes.
            num1 = 1.0;
          }
          else
          {
            double num6 = num5 / num4;
            if (Math.Abs(num5) < 1E-20)
            {
              num1 = 1.0;
            }
            else
            {
              double num7 = num4 / num5;
              double num8 = 1.0 - Module1.pow(num6, LifeTime);
              double num9 = num7 - 1.0;
              // Equal Rent and Increase make num9 zero and yield the 1e20 sentinel.
              num1 = Math.Abs(num9) >= 1E-20 ? num8 / num9 : 1E+20;
            }
          }
        }
        else
          num1 = 0.0;
      }
      else if (Math.Abs(LifeTime) > 1E-25)
        num1 = LifeTime;
      else
        num1 = 0.0;
      return num1;
    }

    /// <summary>
    /// Discounts one amount due after Time years: Cost/(1+Rent/100)^Time. Example: 121 at 10
    /// percent over 2 years gives 100. A power at or below 1e-20 returns 1e20.
    /// </summary>
    public double NowValue_One(double Cost, double Rent, double Time)
    {
      double num1 = 1.0 + Rent / 100.0;
      double y = Time;
      double num2 = Module1.pow(num1, y);
      double num3;
      if (num2 > 1E-20)
        num3 = Cost / num2;
      else
        num3 = 1E+20;
      return num3;
    }

    /// <summary>
    /// Discounts the same way but at Rent + Increase percent, added rather than compounded; Rent 5
    /// with Increase 2 discounts at 7 percent.
    /// </summary>
    public double NowValue_One_I(double Cost, double Rent, double Time, double Increase)
    {
      double num1 = 1.0 + (Rent + Increase) / 100.0;
      double y = Time;
      double num2 = Module1.pow(num1, y);
      double num3;
      if (num2 > 1E-20)
        num3 = Cost / num2;
      else
        num3 = 1E+20;
      return num3;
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
