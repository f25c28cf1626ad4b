using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Interface;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.Wizard;
using Xunit;

namespace CsTests
{
    public class EfficiencyTests
    {
        static GenericUseCase Database(EfficiencyEngine engine, string name, decimal tib)
        {
            var useCase = (GenericUseCase)engine.UseCaseFactories.Single(f => f.Name == "Database").MakeUseCase(name);
            useCase.DataSize_TiB = tib;
            engine.AddUseCase(useCase);
            return useCase;
        }

        static int Drives(EfficiencyEngine engine, int year)
        {
            return engine.GetResultsForYearForGaldaLor(year).SummarizeDriveInformation().Sum(d => d.TotalCount);
        }

        static T Find<T>(Control root) where T : Control
        {
            return root as T ?? root.Controls.Cast<Control>().Select(Find<T>).FirstOrDefault(c => c != null);
        }

        static TextBox BoundTo(Control root, string property)
        {
            return root.Controls.Cast<Control>().Select(c => c is TextBox && c.DataBindings.Count > 0
                && c.DataBindings[0].BindingMemberInfo.BindingField == property ? (TextBox)c : BoundTo(c, property)).FirstOrDefault(c => c != null);
        }

        static EfficiencyMainForm OpenForm()
        {
            var form = new EfficiencyMainForm();
            typeof(EfficiencyMainForm).GetMethod("initializeForm", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(form, null);
            form.Show();
            return form;
        }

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
                Find<WelcomePanel>(form).Controls.OfType<FlowLayoutPanel>().Single().Controls.OfType<Button>().First().PerformClick();
                var wizard = Find<UseCaseWizard>(form);
                Assert.True(wizard.Next());
                ((UseCaseTypeSelectionPage)wizard.ActivePage).Select(form.EfficiencyEngine.UseCaseFactories.Single(f => f.Name == "Database"));
                var page = wizard.ActivePage;
                var size = BoundTo(page, "DataSize_TiB");
                size.Text = "lots";
                Assert.False(wizard.Next());
                Assert.Same(page, wizard.ActivePage);
                size.Text = "7";
                Finish(wizard);
                var added = (GenericUseCase)form.EfficiencyEngine.UseCases.Single();
                Assert.Equal(7m, added.DataSize_TiB);
                Assert.Equal("Database 1", added.Name);
                Assert.True(Drives(form.EfficiencyEngine, 0) > 0);
                Assert.NotNull(Find<WorkbenchControl>(form));
            }
        }
    }
}
