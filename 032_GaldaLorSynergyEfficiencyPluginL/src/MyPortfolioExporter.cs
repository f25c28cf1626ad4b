/*
 * Fills a portfolio tree from an engine. The root node gets a model built from every GaldaLor site
 * solution in the year-3 results, and a "Use Cases" child gets one data node per workload the
 * engine holds. PopulateRootNode sets the model first and then calls PopulateUserSelectionsNode,
 * which calls AddUseCaseDetailNodeToParent once for each use case; each use case node holds its
 * inputs, which EfficiencyMainForm reads back when the result is opened from My Portfolio.
 */
using com.galdalor.pelnevan.synergy.pluginAPI;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic {
	public class MyPortfolioExporter {
		public MyPortfolioExporter(EfficiencyEngine engine) {
			EfficiencyEngine = engine;
		}
	
		public EfficiencyEngine EfficiencyEngine { get; private set; }
	
		public void PopulateRootNode(MyPortfolioDataRootNode rootNode) {
			// Year 3 results come from the engine's per-vendor, per-year cache, so repeated
			// exports reuse one calculation until the use cases change.
			ResultsForYearForVendor resultsForThirdYear = EfficiencyEngine.GetResultsForYearForGaldaLor(3);
			GaldaLorModelBuilder builder = new GaldaLorModelBuilder();
			// The foreach casts each ISiteHardware entry to GaldaLorSiteSolution, so every entry
			// in the year-3 results has to be of that type.
			foreach (GaldaLorSiteSolution galdaLorSolution in resultsForThirdYear.SiteHardwareForAllSites) {
				builder.AddSolution(galdaLorSolution.GaldaLorSolutionDetails);
			}
			rootNode.Model = builder.Model;
	
			PopulateUserSelectionsNode(rootNode.UserSelections);
		}
	
		public void PopulateUserSelectionsNode(MyPortfolioNode userSelections) {
			MyPortfolioNode node = MyPortfolioNodeFactory.Instance.createDataNode(userSelections);
			node.Label = "Use Cases";
			foreach (IUseCase useCase in EfficiencyEngine.UseCases) {
				AddUseCaseDetailNodeToParent(useCase, node);
			}
		}
	
		public void AddUseCaseDetailNodeToParent(IUseCase useCase, MyPortfolioNode parent) {
			// The icon is handed to the factory as an int, so the image's File value has to
			// convert to Int32.
			int iconName = System.Convert.ToInt32(SynergyImages.MyPortfolioImage.File);
			MyPortfolioNode node = MyPortfolioNodeFactory.Instance.createDataNode(
				parent,
				"useCase",
				iconName,
				"Use Case",
				useCase.Name,
				useCase.GetType().Name
				);
			// Every input, in PropertyMap order, so that reopening the result can rebuild the use case.
			foreach (PropertyMap input in PropertyMap.GetProperties(useCase, true)) {
				MyPortfolioNodeFactory.Instance.createDataNode(node, "useCase.input", iconName, input.Property.Name,
					System.Convert.ToString(input.Property.GetValue(input.Object, null), System.Globalization.CultureInfo.InvariantCulture));
			}
		}
	}
}
