/*
 * Holds the current workloads, keyed by name, and computes sizing results per vendor and year on
 * demand. Results are cached in a dictionary keyed by vendor name and then by year. Any change to
 * the set of use cases, or to a property of one of them, clears the caches. Before its first fresh
 * calculation, the engine runs an unhinted year-3 calculation to sense hardware. Later
 * calculations use the largest platform model from that sensed result as a hint, unless a
 * PlatformModelRequest matches the site. A calculation failure raises
 * SiteHardwareDeterminationFailed, and the result is cached as null.
 */
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Linq;
using com.galdalor.pelnevan.synergy.dbapi20;
using BoundPlatformOSRow = com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.BoundPlatformOSRow;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic {
	public class EfficiencyEngine {
		public event PropertyChangedEventHandler PropertyChanged;
		public event CalculateResultsHandler CalculateResultsStarting;
		public event CalculateResultsHandler CalculateResultsFinished;
		public event SiteHardwareDeterminationFailedHandler SiteHardwareDeterminationFailed;

		/// <summary>
		/// Keys are the use case names at the time each use case was added; RemoveUseCase removes
		/// by the name the use case has when it is called.
		/// </summary>
		private Dictionary<string, IUseCase> useCases;
		private Dictionary<int, ResultsForYearForVendor> oldResults;
		/// <summary>
		/// Outer key is the vendor name and inner key is years since purchase; a null value records
		/// a failed calculation and is returned as-is until invalidated.
		/// </summary>
		private Dictionary<string, Dictionary<int, ResultsForYearForVendor>> vendorSpecificOldResults;

		internal EfficiencyEngine() {
			this.useCases = new Dictionary<string, IUseCase>();
			this.oldResults = new Dictionary<int, ResultsForYearForVendor>();
			this.vendorSpecificOldResults = new Dictionary<string, Dictionary<int, ResultsForYearForVendor>>();

			PlatformModelRequests = new List<PlatformModelRequest>();
			Vendors = Enumerable.Empty<IVendor>();
			UseCaseFactories = Enumerable.Empty<IUseCaseFactory>();

			Clear();
			InvalidateResults();
		}

		public IEnumerable<IVendor> Vendors { get; set; }
		public IEnumerable<IUseCaseFactory> UseCaseFactories { get; set; }

		/// <summary>
		/// Returns a new snapshot on every call, so callers can keep or enumerate it while use
		/// cases are added or removed.
		/// </summary>
		public ReadOnlyCollection<IUseCase> UseCases {
			get {
				List<IUseCase> useCaseList = new List<IUseCase>(useCases.Values);
				return new ReadOnlyCollection<IUseCase>(useCaseList);
			}
		}

		public int Count {
			get { return useCases.Count; }
		}

		public List<PlatformModelRequest> PlatformModelRequests { get; private set; }

		public void Clear() {
			useCases.Clear();
			OnPropertyChanged("UseCases");
			InvalidateResults();
		}

		/// <summary>
		/// Adding the same instance again does not add a second entry, but a different instance
		/// with a name that is already taken throws ArgumentException.
		/// </summary>
		public IUseCase AddUseCase(IUseCase useCase) {
			if (!useCases.ContainsValue(useCase)) {
				if (useCases.ContainsKey(useCase.Name)) {
					throw new ArgumentException("Name conflict", "useCase");
				} else {
					useCases.Add(useCase.Name, useCase);
				}
			}

			useCase.PropertyChanged += UseCase_PropertyChanged;
			OnPropertyChanged("UseCases");
			InvalidateResults();
			return useCase;
		}

		/// <summary>
		/// With notifyChange false, no event is raised and the caches are not cleared, so results
		/// computed with the removed use case remain until another change invalidates them.
		/// </summary>
		public void RemoveUseCase(IUseCase useCase, bool notifyChange) {
			useCases.Remove(useCase.Name);
			useCase.PropertyChanged -= UseCase_PropertyChanged;
			if (notifyChange) {
				OnPropertyChanged("UseCases");
				InvalidateResults();
			}
		}

		public ResultsForYearForVendor GetResultsForYearForGaldaLor(int yearsSincePurchase) {
			IVendor galdaLor = Vendors.Single(v => v.Name.Equals("GaldaLor"));
			return GetResultsForVendorForYear(galdaLor, yearsSincePurchase);
		}

		/// <summary>
		/// Example: the first call for (GaldaLor, 3) computes the results and stores them; a second
		/// call returns the same object, even a null one, until InvalidateResults runs.
		/// </summary>
		public ResultsForYearForVendor GetResultsForVendorForYear(IVendor vendor, int yearsSincePurchase) {
			Dictionary<int, ResultsForYearForVendor> cachedResultsByYear = GetOrCreateVendorResultCache(vendor);
			if (!cachedResultsByYear.ContainsKey(yearsSincePurchase)) {
				cachedResultsByYear[yearsSincePurchase] = GetFreshResultsForYearForVendor(vendor, yearsSincePurchase);
			}
			return cachedResultsByYear[yearsSincePurchase];
		}

		private Dictionary<int, ResultsForYearForVendor> GetOrCreateVendorResultCache(IVendor vendor) {
			string vendorName = vendor.Name;
			if (vendorSpecificOldResults.ContainsKey(vendorName)) {
				return vendorSpecificOldResults[vendorName];
			}
			Dictionary<int, ResultsForYearForVendor> resultsByYear = new Dictionary<int, ResultsForYearForVendor>();
			vendorSpecificOldResults[vendorName] = resultsByYear;
			return resultsByYear;
		}

		/// <summary>
		/// On the very first call, sensing runs a nested year-3 calculation first, so the Starting
		/// and Finished events fire twice, nested. That sensed result is not cached per year, so a
		/// later request for year 3 computes it again with hints.
		/// </summary>
		private ResultsForYearForVendor GetFreshResultsForYearForVendor(IVendor vendor, int yearsSincePurchase) {
			if (ShouldSenseHardware()) {
				SenseEndOfYear3HardwareForVendor(vendor);
			}
			OnCalculateResultsStarting();
			ResultsForYearForVendor result;
			try {
				result = new ResultsForYearForVendor(vendor, yearsSincePurchase, UseCases, GetModelHint);
			} catch (SiteHardwareDeterminationException ex) {
				result = null;
				if (SiteHardwareDeterminationFailed != null) {
					SiteHardwareDeterminationFailed(this, new SiteHardwareDeterminationFailedEventArgs(ex));
				}
			}
			OnCalculateResultsFinished();
			return result;
		}

		/// <summary>
		/// False while a sense is in progress, which stops the nested call from recursing. Also
		/// false once a sensed result exists, until InvalidateResults clears it. If
		/// sensing failed and stored null, the next fresh calculation senses again.
		/// </summary>
		private bool ShouldSenseHardware() {
			return !(sensingHardware || sensedEndOfYear3 != null);
		}
		private ResultsForYearForVendor sensedEndOfYear3 = null;
		private bool sensingHardware = false;

		private void SenseEndOfYear3HardwareForVendor(IVendor vendor) {
			try {
				sensingHardware = true;
				sensedEndOfYear3 = GetFreshResultsForYearForVendor(vendor, 3);
			} finally {
				sensingHardware = false;
			}
		}

		/// <summary>
		/// The first request whose SiteBasis is null or equal to the site's basis wins, so list
		/// order matters. Example: requests [{X, P1}, {null, P2}] and a site with basis Y skip P1
		/// and return P2.
		/// </summary>
		private BoundPlatformOSRow GetModelHint(Site site, StoragePool pool) {
			foreach (PlatformModelRequest request in PlatformModelRequests) {
				if (request.SiteBasis != null && !request.SiteBasis.Equals(site.Basis)) {
					continue;
				}
				return request.VersionedPlatform;
			}
			// Returning null during sensing keeps the sensed year-3 calculation free of hints
			// derived from itself.
			if (sensingHardware || sensedEndOfYear3 == null) {
				return null;
			}
			return FindBiggestModelInUseInSensedHardware();
		}

		/// <summary>
		/// Sorts ascending by MaxRawCapacity_GB and then reverses, so First gives the largest
		/// model, or null (no hint) if no system has a non-null tag; the cast throws if a tag has
		/// another type.
		/// </summary>
		private BoundPlatformOSRow FindBiggestModelInUseInSensedHardware() {
			return (from bp in
					 sensedEndOfYear3.SummarizeStorageSystemInformation().Select(
						 sysInfo => ( BoundPlatformOSRow )sysInfo.Tag)
				where bp != null
				orderby bp.MaxRawCapacity_GB
				select bp)
				.Reverse().FirstOrDefault();
		}

		private void OnCalculateResultsStarting() {
			if (CalculateResultsStarting != null) {
				CalculateResultsStarting(this, new EventArgs());
			}
		}

		private void OnCalculateResultsFinished() {
			if (CalculateResultsFinished != null) {
				CalculateResultsFinished(this, new EventArgs());
			}
		}

		private void OnPropertyChanged(string name) {
			if (PropertyChanged != null) {
				PropertyChanged(this, new PropertyChangedEventArgs(name));
			}
		}

		/// <summary>
		/// Also raises PropertyChanged for "Results" so that bound views requery; the next Get call
		/// then recomputes.
		/// </summary>
		private void InvalidateResults() {
			oldResults.Clear();
			vendorSpecificOldResults.Clear();
			sensedEndOfYear3 = null;
			OnPropertyChanged("Results");
		}

		/// <summary>
		/// Any property change on any added use case, including changes forwarded from its
		/// provisioning options, clears all cached results.
		/// </summary>
		private void UseCase_PropertyChanged(object sender, PropertyChangedEventArgs e) {
			InvalidateResults();
		}
	}
}
