/*
 * Small numeric helpers for compounding a value over whole years and for integer division that
 * rounds up.
 */
using System;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    public static class Util
    {
        /// <summary>
        /// Inflates a value by a given annual growth rate over a number of years.
        /// For example, ApplyAnnualGrowth(100, 10, 2) -> 121
        /// </summary>
        public static decimal ApplyAnnualGrowth(decimal dataSize, decimal growthPerYear_Percent, int yearsSincePurchase)
        {
            if (yearsSincePurchase == 0)
                return dataSize;
            else 
            {
                var percentAsMultiplier = (1d + Convert.ToDouble(growthPerYear_Percent) / 100d);
                // Compounding runs in double and is converted back, so results can differ slightly
                // from exact decimal arithmetic; a negative year count divides rather than grows.
                return dataSize * Convert.ToDecimal(Math.Pow(percentAsMultiplier, Convert.ToDouble(yearsSincePurchase)));
            }

        }
        /// <summary>
        /// Rounds the quotient up, e.g. CeilInt(7, 2) is 3.5 rounded to 4; a y of zero throws
        /// DivideByZeroException.
        /// </summary>
        public static int CeilInt(int x, int y)
            => (int)Math.Ceiling((decimal) x / (decimal) y);
    }
}
