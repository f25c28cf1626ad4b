/*
 * Does all its computing in the constructor, working out the hardware one vendor needs in a given
 * year. It copies the use cases, feeds them into a MediaDerivationEngine for that vendor and gets
 * a site and pool allocator for the year. It then passes that allocator, with the model hinter, to
 * GaldaLorSolutionFactory to get hardware per site. The Summarize methods flatten per-site shelf,
 * drive and storage system details across all sites. Any exception thrown during construction
 * escapes to the caller.
 */
using System.Collections.Generic;
using System.Collections.ObjectModel;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic {
	public class ResultsForYearForVendor {
		public int YearsSincePurchase { get; private set; }
		public IVendor Vendor { get; private set; }
		/// <summary>
		/// This is only read during construction, so assigning it afterwards does not change
		/// SiteHardwareForAllSites.
		/// </summary>
		public IDeterminesSiteHardware SiteHardwareDeterminator { get; set; }
		public ReadOnlyCollection<IUseCase> UseCases { get { return new ReadOnlyCollection<IUseCase>(useCases); } }
		public ReadOnlyCollection<ISiteHardware> SiteHardwareForAllSites { get { return new ReadOnlyCollection<ISiteHardware>(allSiteHardware); } }
		public ReadOnlyCollection<Site> Sites { get { return siteAndPoolAllocator.Sites; } }

		public IEnumerable<ShelfInformation> SummarizeShelfInformation() {
			foreach (ISiteHardware siteHardware in SiteHardwareForAllSites) {
				foreach (ShelfInformation shelfInfo in siteHardware.SummarizeShelfInformation()) {
					yield return shelfInfo;
				}
			}
		}

		public IEnumerable<DriveInformation> SummarizeDriveInformation() {
			foreach (ISiteHardware siteHardware in SiteHardwareForAllSites) {
				foreach (DriveInformation driveInfo in siteHardware.SummarizeDriveInformation()) {
					yield return driveInfo;
				}
			}
		}

		/// <summary>
		/// Null entries are skipped here, unlike in the shelf and drive summaries; the engine's
		/// largest-model lookup reads Tag from every item this yields.
		/// </summary>
		public IEnumerable<StorageSystemInformation> SummarizeStorageSystemInformation() {
			foreach (ISiteHardware siteHardware in SiteHardwareForAllSites) {
				foreach (StorageSystemInformation systemInfo in siteHardware.SummarizeStorageSystemInformation()) {
					if (systemInfo != null) {
						yield return systemInfo;
					}
				}
			}
		}

		private List<IUseCase> useCases;
		private List<ISiteHardware> allSiteHardware;
		private SiteAndPoolAllocator siteAndPoolAllocator;

		public ResultsForYearForVendor(IVendor vendor, int yearsSincePurchase, IEnumerable<IUseCase> useCases, GetsModelHint modelHinter) {
			this.SiteHardwareDeterminator = new GaldaLorSolutionFactory();
			this.Vendor = vendor;
			this.YearsSincePurchase = yearsSincePurchase;
			// Copied, so the result keeps the use case list it was computed from.
			this.useCases = new List<IUseCase>(useCases);
			// Has to be assigned before DetermineKnownSiteHardware runs on the next line, which
			// passes the hinter on; in the other order it would pass null.
			this.modelHinter = modelHinter;
			this.allSiteHardware = DetermineKnownSiteHardware();
		}

		private List<ISiteHardware> DetermineKnownSiteHardware() {
			List<ISiteHardware> knownSiteHardware = new List<ISiteHardware>();
			SiteAndPoolAllocator sapAlloc = CreateSiteAndPoolAllocator();
			foreach (ISiteHardware siteHardware in SiteHardwareDeterminator.DetermineSiteHardwareToMeetCapacityRequirements(sapAlloc, modelHinter)) {
				knownSiteHardware.Add(siteHardware);
			}
			return knownSiteHardware;
		}

		private SiteAndPoolAllocator CreateSiteAndPoolAllocator() {
			MediaDerivationEngine engine = CreateMediaDerivationEngine();
			// Also stores the allocator in the field that Sites reads, so Sites is only available
			// after construction has finished.
			this.siteAndPoolAllocator = engine.ProduceSiteAndPoolAllocatorForYear(YearsSincePurchase);
			return siteAndPoolAllocator;
		}

		private MediaDerivationEngine CreateMediaDerivationEngine() {
			MediaDerivationEngine engine = new MediaDerivationEngine(this.Vendor);
			foreach (IUseCase useCase in UseCases) {
				engine.AddUseCase(useCase);
			}
			return engine;
		}

		private readonly GetsModelHint modelHinter;
	}
}
