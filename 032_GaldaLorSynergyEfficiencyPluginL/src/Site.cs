/*
 * Represents one site, named after its basis, holding the storage pools created for it. Pools are
 * added only through AddNewStoragePool, which links each pool back to the site and names it from
 * drive speed and basis, for example "Fast drives at Production". Callers see a read-only view of
 * the live list.
 */
namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    using System;
    using System.Collections.Generic;
    using System.Collections.ObjectModel;

    public class Site
    {
        List<StoragePool> storagePools;

        public Site(SiteBasis basis)
        {
            Basis = basis;
            Name = String.Format("{0}", basis);
            storagePools = new List<StoragePool>();
        }

        public string Name { get; set; }
        public SiteBasis Basis { get; private set; }
        public ReadOnlyCollection<StoragePool> StoragePools
        {
            get
            {
                return new ReadOnlyCollection<StoragePool>(storagePools);
            }
        }

        public StoragePool AddNewStoragePool(RoughRaidType raidType, RoughDriveSpeed driveSpeed)
        {
            var pool = new StoragePool(this, raidType, driveSpeed);
            pool.Name = String.Format("{0} drives at {1}", driveSpeed, Basis);
            storagePools.Add(pool);
            return pool;
        }

        public override string ToString()
        {
            return String.Format("{0}", Name);
        }
    }
}
