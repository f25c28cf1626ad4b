/*
 * Drives the efficiency engine both directly and through its Windows Forms screens, mostly via
 * reflection and control-tree searches. Each test builds its own engine, either from
 * EfficiencyEngineFactory or from a shown EfficiencyMainForm. It adds Database or Exchange use
 * cases and reads drive counts, sites, pools and media sizes from the per-year results. The form
 * tests click through the welcome panel into the use-case wizard or workbench. They pump the
 * shared message queue, which is why parallel test runs are turned off for the assembly. The
 * report test writes Word, PDF and PowerPoint files to a temp folder and opens them again to check
 * the contents.
 */
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Interface;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific;
using GaldaLor.Synergy.EfficiencyPlugin.Reporting;
using com.galdalor.pelnevan.synergy.pluginAPI;
using DocumentFormat.OpenXml.Packaging;
using Syncfusion.Windows.Forms.Tools.MultiColumnTreeView;
using GaldaLor.Synergy.Wizard;
using Xunit;

namespace CsTests
{
    public class EfficiencyTests
    {
        /// <summary>
        /// Builds the use case from the factory named "Database", sets its size in TiB and
        /// registers it with the engine. It returns the same instance, so tests can change its
        /// options later and see the effect in fresh results.
        /// </summary>
        static GenericUseCase Database(EfficiencyEngine engine, string name, decimal tib)
        {
            var useCase = (GenericUseCase)engine.UseCaseFactories.Single(f => f.Name == "Database").MakeUseCase(name);
            useCase.DataSize_TiB = tib;
            engine.AddUseCase(useCase);
            return useCase;
        }

        /// <summary>
        /// Adds the TotalCount of every drive summary line in the vendor's results for the given
        /// year; this is zero for an engine with no use cases.
        /// </summary>
        static int Drives(EfficiencyEngine engine, int year)
        {
            return engine.GetResultsForYearForGaldaLor(year).SummarizeDriveInformation().Sum(d => d.TotalCount);
        }

        static T Find<T>(Control root) where T : Control
        {
            // Depth-first and pre-order: the root is tested first, then each child subtree in
            // order. It returns the first match, or null if no control in the tree is a T.
            return root as T ?? root.Controls.Cast<Control>().Select(Find<T>).FirstOrDefault(c => c != null);
        }

        /// <summary>
        /// Unlike Find, this skips the root itself. It matches a TextBox only on its first data
        /// binding's field name and recurses into every other child; it returns null when nothing
        /// matches.
        /// </summary>
        static TextBox BoundTo(Control root, string property)
        {
            return root.Controls.Cast<Control>().Select(c => c is TextBox && c.DataBindings.Count > 0
                && c.DataBindings[0].BindingMemberInfo.BindingField == property ? (TextBox)c : BoundTo(c, property)).FirstOrDefault(c => c != null);
        }

        static EfficiencyMainForm OpenForm()
        {
            var form = new EfficiencyMainForm();
            // Calls the non-public initializeForm by reflection before showing the form, as the
            // form tests rely on the form being set up this way.
            typeof(EfficiencyMainForm).GetMethod("initializeForm", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(form, null);
            form.Show();
            return form;
        }

        /// <summary>
        /// Asserts that each Next succeeds until the finish page is active. One last Next then
        /// completes the wizard, and its return value is not checked.
        /// </summary>
        static void Finish(UseCaseWizard wizard)
        {
            while (!wizard.ActivePage.IsFinishPage) Assert.True(wizard.Next());
            wizard.Next();
        }

        [Fact]
        public void WizardAddsAUseCaseAndRefusesAnInvalidSize()
        {
            using (var form = OpenForm())
            {
                // The first button in the welcome panel's flow layout opens the add wizard, which
                // Find then picks up from the form.
                Find<WelcomePanel>(form).Controls.OfType<FlowLayoutPanel>().Single().Controls.OfType<Button>().First().PerformClick();
                var wizard = Find<UseCaseWizard>(form);
                Assert.True(wizard.Next());
                ((UseCaseTypeSelectionPage)wizard.ActivePage).Select(form.EfficiencyEngine.UseCaseFactories.Single(f => f.Name == "Database"));
                var page = wizard.ActivePage;
                var size = BoundTo(page, "DataSize_TiB");
                // Text that is not a number must keep Next from leaving the page; the wizard stays
                // on the same page object.
                size.Text = "lots";
                Assert.False(wizard.Next());
                Assert.Same(page, wizard.ActivePage);
                size.Text = "7";
                Assert.True(wizard.Next());
                // The page after the size lists its storage technologies as check boxes; with none
                // ticked, Next is refused, and ticking the first is enough to go on.
                var techs = AllControls(wizard.ActivePage).OfType<CheckBox>().ToList();
                techs.ForEach(c => c.Checked = false);
                Assert.False(wizard.Next());
                techs[0].Checked = true;
                Finish(wizard);
                var added = (GenericUseCase)form.EfficiencyEngine.UseCases.Single();
                Assert.Equal(7m, added.DataSize_TiB);
                // The new use case's name is the factory name followed by a counter, starting at 1
                // on an empty engine.
                Assert.Equal("Database 1", added.Name);
                Assert.True(Drives(form.EfficiencyEngine, 0) > 0);
                Assert.NotNull(Find<WorkbenchControl>(form));
            }
        }
        /// <summary>
        /// Clicks the last welcome button to reach the workbench list, selects the use case there
        /// and presses its "Edit..." button, then returns the wizard that opens.
        /// </summary>
        static UseCaseWizard EditInWizard(EfficiencyMainForm form, IUseCase useCase)
        {
            Find<WelcomePanel>(form).Controls.OfType<FlowLayoutPanel>().Single().Controls.OfType<Button>().Last().PerformClick();
            var list = Find<UseCaseWorkbenchPanel>(form);
            list.SelectedUseCase = useCase;
            AllControls(list).OfType<Button>().Single(b => b.Text == "Edit...").PerformClick();
            return Find<UseCaseWizard>(form);
        }

        [Fact]
        public void CancellingAnEditPutsTheUseCaseBack()
        {
            using (var form = OpenForm())
            {
                var db = Database(form.EfficiencyEngine, "Orders", 5m);
                var wizard = EditInWizard(form, db);
                // While the wizard edits a use case, it is taken out of the engine; cancelling
                // must put back the very same instance.
                Assert.Empty(form.EfficiencyEngine.UseCases);
                AllControls(wizard).OfType<Button>().Single(b => b.Text == "Cancel").PerformClick();
                Assert.Same(db, form.EfficiencyEngine.UseCases.Single());
                Assert.NotNull(Find<WorkbenchControl>(form));
            }
        }

        [Fact]
        public void EditingAUseCaseInTheWizardChangesItsResults()
        {
            using (var form = OpenForm())
            {
                var db = Database(form.EfficiencyEngine, "Orders", 5m);
                // A baseline count for year 0, so the edit below can be shown to raise it.
                int before = Drives(form.EfficiencyEngine, 0);
                var wizard = EditInWizard(form, db);
                Assert.Empty(form.EfficiencyEngine.UseCases);
                BoundTo(wizard.ActivePage, "DataSize_TiB").Text = "50";
                Finish(wizard);
                Assert.Equal(50m, ((GenericUseCase)form.EfficiencyEngine.UseCases.Single()).DataSize_TiB);
                Assert.True(Drives(form.EfficiencyEngine, 0) > before);
                var bench = Find<WorkbenchControl>(form);
                // Feeds the workbench a raw key message carrying Alt+W through its key preview.
                // The assert below expects this to open the wizard on its start page.
                typeof(WorkbenchControl).GetMethod("ProcessKeyPreview", BindingFlags.NonPublic | BindingFlags.Instance)
                    .Invoke(bench, new object[] { Message.Create(bench.Handle, 0x104, (IntPtr)(int)(Keys.W | Keys.Alt), IntPtr.Zero) });
                Assert.IsType<StartPage>(Find<UseCaseWizard>(form).ActivePage);
            }
        }

        [Fact]
        public void PoolsAndSitesShowTheSitesComputedFromTheUseCases()
        {
            var engine = EfficiencyEngineFactory.BuildEngine();
            // Keeping an offsite mirror is what should give the two sites counted under the first
            // tree node below.
            Database(engine, "Orders", 5m).WorkloadProvisioningOptions.OffsiteMirrorKept = true;
            using (var form = new Form())
            {
                var panel = new PoolsSitesWorkbenchPanel { Dock = DockStyle.Fill };
                form.Controls.Add(panel);
                form.Show();
                // The engine is set only after the panel is on a shown form, and the tree is
                // filled from it.
                panel.EfficiencyEngine = engine;
                var bySite = AllControls(panel).OfType<MultiColumnTreeView>().Single(t => t.Name == "treePoolsBySite");
                Assert.Equal(2, bySite.Nodes[0].Nodes.Count);
            }
        }

        static System.Collections.Generic.IEnumerable<Control> AllControls(Control c)
        {
            // Lazily yields the control, then every descendant in depth-first pre-order.
            return new[] { c }.Concat(c.Controls.Cast<Control>().SelectMany(AllControls));
        }

        [Fact]
        public void EachGraphChartsFiguresFromTheUseCasesAndCopiesThem()
        {
            var engine = EfficiencyEngineFactory.BuildEngine();
            Database(engine, "Orders", 20m);
            var factories = SeriesFactoryFinder.FindAutomaticSeriesFactories().ToList();
            // Ten automatic series factories are found; the graph list below must show the same
            // ten.
            Assert.Equal(10, factories.Count);
            foreach (var factory in factories)
            {
                var series = factory.GetSeries(engine).ToList();
                Assert.NotEmpty(series);
                var text = factory.GetClipboardTextForExcel(engine);
                Assert.StartsWith("Name:\t" + factory.Name, text);
                // The clipboard text needs at least three lines for one series and one more line
                // for each extra series. With two series that means at least four lines.
                Assert.True(text.Split('\n').Length >= 3 + series.Count - 1);
            }
            using (var form = new Form())
            {
                var graphs = new GraphsWorkbenchPanel { Dock = DockStyle.Fill, EfficiencyEngine = engine };
                form.Controls.Add(graphs);
                form.Show();
                var list = AllControls(graphs).OfType<ListBox>().Single();
                Assert.Equal(10, list.Items.Count);
                // Choosing the second graph must chart at least one point above zero from the 20
                // TiB use case.
                list.SelectedIndex = 1;
                var chart = AllControls(graphs).OfType<Dundas.Charting.WinControl.Chart>().Single();
                Assert.Contains(chart.Series.Cast<Dundas.Charting.WinControl.Series>(), s => s.Points.Cast<Dundas.Charting.WinControl.DataPoint>().Any(p => p.YValues[0] > 0));
                var keyPress = typeof(GraphsWorkbenchPanel).GetMethod("GraphList_KeyPress", BindingFlags.NonPublic | BindingFlags.Instance);
                // The clipboard is seeded so the test can tell whether a key press copied
                // anything: a plain 'c' must leave it alone.
                Clipboard.SetText("kept");
                keyPress.Invoke(graphs, new object[] { list, new KeyPressEventArgs('c') });
                Assert.Equal("kept", Clipboard.GetText());
                keyPress.Invoke(graphs, new object[] { list, new KeyPressEventArgs('\u0003') });
                Assert.Equal(factories[1].GetClipboardTextForExcel(engine), Clipboard.GetText());
            }
        }

        [Fact]
        public void OverheadsAndBenefitsChartTheGaldaLorVendorOnly()
        {
            var engine = EfficiencyEngineFactory.BuildEngine();
            Database(engine, "Orders", 20m);
            // The engine holds two vendors, but this series is built for only one of them.
            Assert.Equal(2, engine.Vendors.Count());
            Assert.Equal(new[] { "GaldaLor" }, new YearOneContributions().GetSeries(engine).Select(s => s.Name));
        }

        [Fact]
        public void SavingToMyPortfolioHoldsTheYear3HardwareAndUseCases()
        {
            var engine = EfficiencyEngineFactory.BuildEngine();
            Database(engine, "Orders", 5m);
            // A portfolio data node with no parent; the exporter writes the use cases and their
            // settings into it as XML.
            var selections = MyPortfolioNodeFactory.Instance.createDataNode(null);
            new MyPortfolioExporter(engine).PopulateUserSelectionsNode(selections);
            Assert.Contains("Orders", selections.toXML());
            Assert.Contains("DataSize_TiB", selections.toXML());
            var builder = new GaldaLorModelBuilder();
            // The year 3 site hardware is fed into a model builder, which must come out with at
            // least one storage system.
            foreach (GaldaLorSiteSolution site in engine.GetResultsForYearForGaldaLor(3).SiteHardwareForAllSites)
                builder.AddSolution(site.GaldaLorSolutionDetails);
            Assert.True(builder.Model.StorageSystem.Count > 0);
        }

        [Fact]
        public void ReportsGoToWordPdfAndPowerPoint()
        {
            var engine = EfficiencyEngineFactory.BuildEngine();
            Database(engine, "Orders", 5m);
            string dir = Path.Combine(Path.GetTempPath(), "efficiency-reports");
            Directory.CreateDirectory(dir);
            string doc = Path.Combine(dir, "r.doc"), pdf = Path.Combine(dir, "r.pdf"), ppt = Path.Combine(dir, "r.ppt");
            new EngineWordExporter(engine, "StorEffTemplate.doc").ExportToWord(doc);
            new EngineWordExporter(engine, "StorEffTemplate.doc").ExportToPDF(pdf);
            // Each placeholder key is swapped for its text in the slides; the check further down
            // asserts no "<_" marker is left.
            var slideExporter = new EngineSlideExporter(engine, "StorEffTemplate.ppt", new SlideSubstitutions { { "<_CopyrightYear>", "2026" }, { "<_PluginName>", "Storage Efficiency" }, { "<_PluginVersion>", "2.6" }, { "<_DateGenerated>", "today" } });
            slideExporter.ExportToPowerPoint(ppt);
            slideExporter.ExportToPDF(Path.Combine(dir, "s.pdf"));
            // "%PDF" is the header every PDF file starts with, so this checks that a real PDF was
            // written.
            Assert.Equal("%PDF", File.ReadAllText(Path.Combine(dir, "s.pdf")).Substring(0, 4));
            using (var word = WordprocessingDocument.Open(doc, false))
            {
                string text = word.MainDocumentPart.Document.Body.InnerText;
                Assert.Contains("Orders", text);
                // Besides naming the use case, the Word body must contain no « character and
                // exactly nine image parts.
                Assert.DoesNotContain("«", text);
                Assert.Equal(9, word.MainDocumentPart.ImageParts.Count());
            }
            Assert.Equal("%PDF", File.ReadAllText(pdf).Substring(0, 4));
            using (var slides = PresentationDocument.Open(ppt, false))
            {
                var texts = slides.PresentationPart.SlideParts.Select(s => s.Slide.InnerText).ToList();
                // Counts the slides that mention any graph name; ten must do so.
                Assert.Equal(10, texts.Count(t => SeriesFactoryFinder.FindAutomaticSeriesFactories().Any(f => t.Contains(f.Name))));
                Assert.Contains(texts, t => t.Contains("Orders"));
                Assert.DoesNotContain(texts, t => t.Contains("<_"));
            }
        }
            [Fact]
        public void DataGrowsByItsRateCompoundedEachYear()
        {
            var engine = EfficiencyEngineFactory.BuildEngine();
            var db = Database(engine, "Orders", 10m);
            // 10 TiB is 10,240 GiB. The factor 1.69 is 1.3 squared, so year 2 holds 10,240 × 1.69
            // = 17,305.6 GiB, matching a 30% yearly growth compounded twice.
            Assert.Equal(10m * 1024 * 1.69m, db.YieldAtomicWorkloadsForYear(2).Sum(w => w.DataSize_GiB));
            // Growth across three years must also mean more drives than in year 0.
            Assert.True(Drives(engine, 3) > Drives(engine, 0));
        }

        [Fact]
        public void DedupeLowersAndThinProvisioningShrinksTheReservedFreeSpace()
        {
            var engine = EfficiencyEngineFactory.BuildEngine();
            var db = Database(engine, "Orders", 1m);
            var options = db.WorkloadProvisioningOptions;
            options.GaldaLor_SnapshotsEnabled = false;
            options.GaldaLor_UseDeDuplication = true;
            db.InternalDuplication_Percent = 20m;
            options.ThinProvisioning.ExpectedFreeSpace_Pct = 20m;
            // The workload is taken once, and the options are then changed before each call. This
            // works because the deriver reads the thin-provisioning settings at calculation time.
            var workload = (IGenericAtomicWorkload)db.YieldAtomicWorkloadsForYear(0).Single();
            options.ThinProvisioning.GaldaLor_UseThinProvisioning = false;
            var thick = new GaldaLorMediaDeriver().CalculatePrimaryMediaRequirementSize_GiB(workload);
            // 1 TiB is 1,024 GiB; 20% duplication saves 204.8 GiB, leaving 819.2 GiB. The thick
            // free space of 819.2 × 0.25 equals 819.2 × 20/80, which keeps 20% of the total free.
            Assert.Equal(-204.8m, thick.BenefitFromDeDup_GiB);
            Assert.Equal(819.2m * 0.25m, thick.FreeSpace_GiB, 6);
            options.ThinProvisioning.GaldaLor_UseThinProvisioning = true;
            options.ThinProvisioning.GaldaLor_FreeSpaceProportionToThinProvision = 50m;
            var thin = new GaldaLorMediaDeriver().CalculatePrimaryMediaRequirementSize_GiB(workload);
            // Thin provisioning half of the free space leaves 10% free. 819.2 × 10/90 is 819.2 /
            // 9, about 91.02 GiB, compared to six decimal places.
            Assert.Equal(819.2m / 9, thin.FreeSpace_GiB, 6);
        }

        [Fact]
        public void MirrorsGoToARecoverySiteOnSlowDisksUnlessPerformanceMatches()
        {
            var engine = EfficiencyEngineFactory.BuildEngine();
            var db = Database(engine, "Orders", 5m);
            db.WorkloadProvisioningOptions.DiskChoice.GaldaLor_UseSata = false;
            db.WorkloadProvisioningOptions.OffsiteMirrorKept = true;
            // Picks the single site with the given basis in year 0 and reads the drive speed of
            // its single pool; it recomputes each time, so option changes show.
            Func<SiteBasis, RoughDriveSpeed> speedAt = basis => engine.GetResultsForYearForGaldaLor(0).Sites.Single(s => s.Basis == basis).StoragePools.Single().DriveSpeed;
            Assert.Equal(RoughDriveSpeed.Fast, speedAt(SiteBasis.Production));
            Assert.Equal(RoughDriveSpeed.Slow, speedAt(SiteBasis.ProductionRecovery));
            db.WorkloadProvisioningOptions.OffsiteMirrorHasMatchingPerformance = true;
            // With matching performance asked for, the recovery site's pool moves up to fast
            // drives like production.
            Assert.Equal(RoughDriveSpeed.Fast, speedAt(SiteBasis.ProductionRecovery));
        }

        [Fact]
        public void BiggerWorkloadsGetMoreDrivesAndNoSmallerPlatforms()
        {
            var small = EfficiencyEngineFactory.BuildEngine();
            Database(small, "Orders", 5m);
            var big = EfficiencyEngineFactory.BuildEngine();
            Database(big, "Orders", 400m);
            // Takes the largest raw capacity among the chosen storage systems, read from the
            // catalogue platform row each summary line carries in Tag.
            Func<EfficiencyEngine, decimal> largest = e => e.GetResultsForYearForGaldaLor(0).SummarizeStorageSystemInformation()
                .Max(i => ((com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.BoundPlatformOSRow)i.Tag).MaxRawCapacity_GB);
            Assert.True(Drives(big, 0) > Drives(small, 0));
            // Greater or equal, not greater: a bigger workload may stay on the same platform but
            // must not drop to a smaller one.
            Assert.True(largest(big) >= largest(small));
        }

        [Fact]
        public void AUseCaseAddedToAnEmptyWorkbenchIsSizedAfresh()
        {
            var engine = EfficiencyEngineFactory.BuildEngine();
            Assert.Equal(0, Drives(engine, 0));
            Database(engine, "Orders", 5m);
            Assert.True(Drives(engine, 0) > 0);
        }

        [Fact]
        public void ExchangeSizesItsDataAndLogsAtProductionAndAKeptMirror()
        {
            var engine = EfficiencyEngineFactory.BuildEngine();
            // 2,000 users with 1,024 MiB each; keeping a mirror gives a production site and a
            // recovery site.
            var mail = new ExchangeUseCase("Mail") { UserCount = 2000, MailQuota_MiB = 1024 };
            mail.WorkloadProvisioningOptions.OffsiteMirrorKept = true;
            engine.AddUseCase(mail);
            var sites = engine.GetResultsForYearForGaldaLor(0).Sites;
            Assert.Equal(2, sites.Count);
            Assert.Contains(sites, s => s.Basis == SiteBasis.ProductionRecovery);
            var production = sites.Single(s => s.Basis == SiteBasis.Production).StoragePools.SelectMany(p => p.DerivedMediaRequirements).ToList();
            // Production holds two media requirements, data and logs. Their sizes must add up to
            // exactly the workloads' total data size.
            Assert.Equal(2, production.Count);
            Assert.Equal(mail.YieldAtomicWorkloadsForYear(0).Sum(w => w.DataSize_GiB), production.Sum(r => r.Size_GiB.Total_GiB));
        }
    }
}
