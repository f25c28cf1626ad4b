/*
 * Loads DataManagerBasics once and lazily. The nested class's static constructor runs on first
 * access to the property, and the runtime runs it only once per AppDomain, even when threads race.
 */
using com.galdalor.pelnevan.synergy.dbapi20;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic {
	public class EfficiencyEngineResourceLoader {
		public static DataManagerBasics DataManagerBasics {
			get {
				return Nested.Instance;
			}
		}

		private class Nested {
			static Nested() {
				Instance = ResourceLoader.LoadDataManagerBasics();
			}

			internal static readonly DataManagerBasics Instance;
		}
	}
}
