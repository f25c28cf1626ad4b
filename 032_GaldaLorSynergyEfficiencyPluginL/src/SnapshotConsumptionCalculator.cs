/*
 * Turns daily and weekly snapshot retention settings into a snapshot overhead factor, which is a
 * multiple of the workload's data size. The caller sets the six public inputs and then calls
 * CalculateSnapshotOverheadFactor. That method sums four costs: weekly snapshots with no daily
 * snapshots under them, fully covered weeks, one partially covered week, and daily snapshots kept
 * beyond the weekly horizon. Every private property recomputes from the inputs on each read, so
 * nothing is cached and inputs may change between calls. Costs are in units of
 * BlockTurnOverPerDay_Factor, reduced for days whose changes overlap.
 */
using System;
using System.Linq;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    public class SnapshotConsumptionCalculator
    {
        /// <summary>
        /// These defaults give a disabled calculator whose factor stays 0 until the inputs are
        /// assigned.
        /// </summary>
        public SnapshotConsumptionCalculator()
        {
            EnableSnapshots = false;
            BlockTurnOverDailyOverlap_Factor = 0;
            BlockTurnOverPerDay_Factor = 0;
            ActiveDaysPerWeek = 0;
            SnapshotRetentionCountForDailySnapshots = 0;
            SnapshotRetentionCountForWeeklySnapshots = 0;
        }

        public bool EnableSnapshots { get;set; }
        public decimal BlockTurnOverDailyOverlap_Factor { get; set; }
        public decimal BlockTurnOverPerDay_Factor { get; set; }
        public int ActiveDaysPerWeek { get; set; }
        public int SnapshotRetentionCountForDailySnapshots { get; set; }
        public int SnapshotRetentionCountForWeeklySnapshots { get; set; }

        private decimal CostOfEmptyWeeklySnapshots
        {
            get
            {
                return NumberOfEmptyWeeklySnapshots * CostOfOneEmptyWeeklySnapshot;
            }
        }

        private decimal CostOfFullWeeklySnapshots
        {
            get
            {
                return NumberOfFullWeeklySnapshots * CostOfOneFullWeeklySnapshot;
            }
        }

        private decimal CostOfExposedActiveDailySnapshots
        {
            get
            {
                return NumberOfExposedActiveDailySnapshots * CostOfOneExposedActiveDailySnapshot;
            }
        }

        private decimal CostOfThePartialWeeklySnapshotAndItsDailySnapshots
        {
            get
            {
                // An empty partial week adds nothing.
                if (NumberOfDailySnapshotsInThePartialWeek == 0)
                {
                    return 0;
                }
                // When the partial week holds one fewer daily snapshot than there are active days,
                // the weekly snapshot makes up the last day, so the week costs as a full one. With
                // 5 active days and 4 daily snapshots that is 5 × turnover.
                if (NumberOfDailySnapshotsInThePartialWeek == ActiveDaysPerWeek - 1)
                {
                    return CostOfOneFullWeeklySnapshot;
                }
                // Otherwise the weekly snapshot counts as one more active day, and the remaining
                // days cost the overlap-reduced rate. Turnover 0.02, overlap 0.5, 5 active days
                // and 3 daily snapshots give 4 × 0.02 + 1 × 0.01 = 0.09.
                int numberOfActiveDailySnapshots = NumberOfDailySnapshotsInThePartialWeek + 1;
                int numberOfOverlappedDays = ActiveDaysPerWeek - numberOfActiveDailySnapshots;
                return CostOfOneExposedActiveDailySnapshot * numberOfActiveDailySnapshots +
                    CostOfOverlappedDay * numberOfOverlappedDays;
            }
        }

        private decimal NumberOfEmptyWeeklySnapshots
        {
            get
            {
                // Weekly snapshots older than the daily window cover no daily snapshots and are
                // charged at the empty rate. With 4 weekly snapshots and 2 covered weeks, 2 are
                // empty. The value is clamped at 0 when the daily window reaches past the weekly
                // one.
                return Math.Max(0, SnapshotRetentionCountForWeeklySnapshots - NumberOfFullOrPartialWeeksOfDailySnapshots);
            }
        }

        private int NumberOfFullOrPartialWeeksOfDailySnapshots
        {
            get
            {
                if (NumberOfDailySnapshotsInThePartialWeek > 0)
                {
                    return NumberOfFullWeeklySnapshots + 1;
                }
                return NumberOfFullWeeklySnapshots;
            }
        }

        private int NumberOfExposedActiveDailySnapshots
        {
            get
            {
                // Days beyond the span covered by weekly snapshots (weekly count × 7) are daily
                // snapshots with no weekly snapshot above them. Whole weeks count only their
                // active days, while leftover days count in full. For example, 21 effective days
                // and 1 weekly snapshot leave 14 days, which gives 2 × 5 = 10 with 5 active days.
                int effectiveDaysOfExposedDailySnapshots = Math.Max(0, EffectiveNumberOfDailySnapshots - SnapshotRetentionCountForWeeklySnapshots * 7);            
                int fullWeeksWithExposedDailySnapshots = effectiveDaysOfExposedDailySnapshots / 7;
                int daysOutOfFillWeeks = effectiveDaysOfExposedDailySnapshots % 7;
                return fullWeeksWithExposedDailySnapshots * ActiveDaysPerWeek + daysOutOfFillWeeks;
            }
        }

        private int NumberOfDailySnapshotsInThePartialWeek
        {
            get
            {
                // A partial week exists only while weekly retention still has room past the full
                // weeks. Otherwise the leftover days are priced as exposed daily snapshots
                // instead.
                if (SnapshotRetentionCountForWeeklySnapshots > NumberOfFullWeeklySnapshots)
                {
                    return EffectiveNumberOfDailySnapshots % 7;
                }
                return 0;
            }
        }

        private int NumberOfFullWeeklySnapshots
        {
            get
            {
                // Full weeks are capped by the weekly retention count, so 10 effective daily
                // snapshots give 1 full week.
                return Math.Min(SnapshotRetentionCountForWeeklySnapshots, EffectiveNumberOfDailySnapshots / 7);
            }
        }

        //GaldaLor uses the nearest number that is either an exact multiple of 7, 
        //or a total count where the partial week only contains active business days
        //we need to have an effective number of daily snapshots retained to take that weirdness into account
        private int EffectiveNumberOfDailySnapshots
        {
            get
            {
                int originalsnapshotRetentionCountForDailySnapshots = SnapshotRetentionCountForDailySnapshots;
                // Example with 5 active days: 10 snapshots leave a remainder of 3, which is below
                // 5, so 10 stands. 13 snapshots leave 6, which reaches past the active days, so
                // the count rounds up to 14.
                int wouldBePartialWeek = originalsnapshotRetentionCountForDailySnapshots % 7;
                if (wouldBePartialWeek == 0)
                {
                    //retention of daily snaps is an even multiple of 7.
                    //effective = original
                    return originalsnapshotRetentionCountForDailySnapshots;
                }
                if (wouldBePartialWeek >= ActiveDaysPerWeek)
                {
                    //would be a partial week - need to negate the days that aren't business days
                    return originalsnapshotRetentionCountForDailySnapshots - wouldBePartialWeek + 7;
                }
                //partial week with only business days
                return originalsnapshotRetentionCountForDailySnapshots;
            }
        }

        private decimal CostOfOneFullWeeklySnapshot
        {
            get
            {
                //we just claim the entire week of daily snaps - the weekly snapshot exists, but no surplus over the daily snapshots
                return CostOfOneExposedActiveDailySnapshot * ActiveDaysPerWeek;
            }
        }

        private decimal CostOfOneExposedActiveDailySnapshot
        {
            get
            {
                return BlockTurnOverPerDay_Factor;
            }
        }

        private decimal CostOfOneEmptyWeeklySnapshot
        {
            get
            {
                // With no active days nothing changes, so the cost is 0. With one active day there
                // are no overlapped days to add.
                if (ActiveDaysPerWeek == 0)
                {
                    return 0;
                }
                else if (ActiveDaysPerWeek == 1)
                {
                    return BlockTurnOverPerDay_Factor;
                }
                int numberOfOverlappedDays = ActiveDaysPerWeek - 1;
                // Example: turnover 0.02, overlap 0.5 and 5 active days give 0.02 + 0.01 × 4 =
                // 0.06.
                return BlockTurnOverPerDay_Factor + CostOfOverlappedDay * numberOfOverlappedDays;
            }
        }

        private decimal CostOfOverlappedDay
        {
            get
            {
                // An overlap of 0.5 halves a day's turnover, and an overlap of 1 makes overlapped
                // days free.
                return BlockTurnOverPerDay_Factor * (1 - BlockTurnOverDailyOverlap_Factor);
            }
        }

        public decimal CalculateSnapshotOverheadFactor()
        {
            // Disabled snapshots cost nothing, whatever the other inputs are.
            if (!EnableSnapshots)
            {
                return 0.0M;
            }

            // Worked total for 10 daily and 4 weekly snapshots, 5 active days, turnover 0.02 and
            // overlap 0.5: 2 empty weeks × 0.06 + 1 full week × 0.1 + partial week 0.09 + no
            // exposed days = 0.31.
            return
                CostOfEmptyWeeklySnapshots +
                CostOfFullWeeklySnapshots +
                CostOfThePartialWeeklySnapshotAndItsDailySnapshots +
                CostOfExposedActiveDailySnapshots;
       }
    }
}
