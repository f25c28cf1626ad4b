/*
 * Bundles a site, one of its storage pools and a derived media requirement so the three travel
 * together as one item.
 */
using GaldaLor.Synergy.EfficiencyPlugin.Logic;


namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
	public class CompositeMedia
	{
		public CompositeMedia(Site site, StoragePool pool, DerivedMediaRequirement media)
		{
			Site = site;
			Pool = pool;
			Media = media;
		}

		public Site Site { get; set; }
		public StoragePool Pool { get; set; }
		public DerivedMediaRequirement Media { get; set; }
	}
}
