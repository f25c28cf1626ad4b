using System.Linq;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using Xunit;

namespace CsTests
{
    public class EfficiencyTests
    {
        static EfficiencyEngine EngineWith(params IUseCase[] useCases)
        {
            var engine = EfficiencyEngineFactory.BuildEngine();
            foreach (var useCase in useCases) engine.AddUseCase(useCase);
            return engine;
        }

        static IUseCase Make(EfficiencyEngine engine, string type, string name)
        {
            return engine.UseCaseFactories.Single(f => f.Name == type).MakeUseCase(name);
        }

        [Fact]
        public void DatabaseUseCaseIsSizedOntoGaldaLorHardware()
        {
            var engine = EfficiencyEngineFactory.BuildEngine();
            var db = (GenericUseCase)Make(engine, "Database", "Orders");
            db.DataSize_TiB = 5m;
            engine.AddUseCase(db);
            var results = engine.GetResultsForYearForGaldaLor(0);
            Assert.NotNull(results);
            var drives = results.SummarizeDriveInformation().Sum(d => d.TotalCount);
            var systems = results.SummarizeStorageSystemInformation().Count();
            System.Console.WriteLine("drives {0} systems {1}", drives, systems);
            Assert.True(drives > 0 && systems > 0);
        }
    }
}
