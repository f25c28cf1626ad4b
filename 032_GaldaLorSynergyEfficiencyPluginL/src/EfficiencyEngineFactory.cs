/*
 * Assembles an engine preloaded with two vendors and seven named workload presets. Each preset is
 * a factory whose FactoryMethod builds a fresh use case from a name n. All presets but File
 * Sharing build a GenericUseCase with fixed turnover, growth, duplication and size figures. Both
 * iterators are materialized with ToList, so the engine holds fixed lists rather than re-running
 * the yield blocks on every enumeration.
 */
using System.Collections.Generic;
using System.Linq;


namespace GaldaLor.Synergy.EfficiencyPlugin.Logic {
	public static class EfficiencyEngineFactory {
		public static EfficiencyEngine BuildEngine() {
			return new EfficiencyEngine {
				UseCaseFactories = DefaultUseCaseFactories().ToList(),
				Vendors = DefaultVendors().ToList(),
			};
		}
	
		/// <summary>
		/// Vendor names have to stay distinct. The engine caches results by vendor name, and it
		/// picks the vendor named exactly "GaldaLor" with Single, which throws if no vendor or more
		/// than one vendor matches.
		/// </summary>
		public static IEnumerable<IVendor> DefaultVendors() {
			yield return new GaldaLorVendor();
			yield return new UnOptimizedGaldaLorVendor();
		}
	
		public static IEnumerable<IUseCaseFactory> DefaultUseCaseFactories() {
			// This factory ignores the name n it is given, unlike the GenericUseCase presets,
			// which pass n on to the constructor.
			yield return new UseCaseFactory {
				Name = "File Sharing",
				FactoryMethod = n => new FileSharingUseCase()
			};

			// Every call to FactoryMethod creates a new instance, so two use cases made from one
			// preset share no state.
			yield return new UseCaseFactory {
				Name = "Database",
				FactoryMethod = n => new GenericUseCase(n) {
					BlockTurnOverPerActiveDay_Percent = 1.0M,
					DataGrowthPerYear_Percent = 30M,
					InternalDuplication_Percent = 0M,
					DataSize_TiB = 2.0M,
				},
			};
			yield return new UseCaseFactory {
				Name = "Messaging",
				FactoryMethod = n => new GenericUseCase(n) {
					BlockTurnOverPerActiveDay_Percent = 5.6M,
					DataGrowthPerYear_Percent = 30M,
					InternalDuplication_Percent = 10M,
					DataSize_TiB = 2.0M,
				},
			};
			yield return new UseCaseFactory {
				Name = "Virtualization",
				FactoryMethod = n => new GenericUseCase(n) {
					BlockTurnOverPerActiveDay_Percent = 0.5M,
					DataGrowthPerYear_Percent = 30M,
					InternalDuplication_Percent = 70M,
					DataSize_TiB = 10.0M,
				},
			};
			yield return new UseCaseFactory {
				Name = "Other",
				FactoryMethod = n => new GenericUseCase(n) {
					BlockTurnOverPerActiveDay_Percent = 0M,
					DataGrowthPerYear_Percent = 0M,
					InternalDuplication_Percent = 0M,
					DataSize_TiB = 10.0M,
				   },
			};
			yield return new UseCaseFactory {
				Name = "Engineering",
				FactoryMethod = n => new GenericUseCase(n) {
					BlockTurnOverPerActiveDay_Percent = 1M,
					DataGrowthPerYear_Percent = 30M,
					InternalDuplication_Percent = 30M,
					DataSize_TiB = 10.0M
				}
			};
			yield return new UseCaseFactory {
				Name = "Application Development",
				FactoryMethod = n => new GenericUseCase(n) {
					BlockTurnOverPerActiveDay_Percent = 0.5M,
					DataGrowthPerYear_Percent = 30M,
					InternalDuplication_Percent = 0M,
					DataSize_TiB = 10.0M,
				}
			};
		}
	}
}
