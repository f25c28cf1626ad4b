/*
 * The use case's own page in the wizard: its name, which must differ from every use case already
 * in the engine, and the inputs of its type, each bound to the use case and checked by
 * ValidateDecimal. UseCasePageMapper picks the page for a use case: Exchange use cases get user
 * count and mail quota, all generic ones data size, turnover, growth and duplication.
 */
using System;
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Properties;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.Wizard;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    public static class UseCasePageMapper
    {
        /// <summary>
        /// Any use case that is not an ExchangeUseCase is cast to
        /// IProvidesGenericUseCaseProperties, so one that implements neither throws
        /// InvalidCastException here.
        /// </summary>
        public static UseCasePropertyPage CreateUseCasePropertyPageForUseCase(IUseCase useCase)
        {
            if (useCase is ExchangeUseCase)
                return new ExchangeUseCasePropertyPage((ExchangeUseCase)useCase);
            return new GenericUseCasePropertyPage((IProvidesGenericUseCaseProperties)useCase);
        }
    }

    /// <summary>
    /// The base page binds the name box but does not place it; each derived constructor adds
    /// textBoxName with its own label and then its typed inputs to editUseCaseProperties.
    /// </summary>
    public class UseCasePropertyPage : UseCaseWizardPage
    {
        private readonly Label labelTitle;
        protected readonly WizardEditControl editUseCaseProperties;
        protected readonly TextBox textBoxName;

        public UseCasePropertyPage(IUseCase useCase)
        {
            UseCase = useCase;
            labelTitle = new Label { Dock = DockStyle.Top, Height = 28, Font = new System.Drawing.Font(Font.FontFamily, 12f) };
            editUseCaseProperties = new WizardEditControl { Dock = DockStyle.Fill, ControlMargin = new Padding(3) };
            // The Fill control is added before the Top label because WinForms docks the last-added
            // control first, so the title keeps its strip at the top and the edit control fills
            // what is left.
            Controls.Add(editUseCaseProperties);
            Controls.Add(labelTitle);
            textBoxName = new TextBox();
            // Formatting is off and the update mode is OnPropertyChanged, so every keystroke
            // writes the raw text to the use case's Name.
            textBoxName.DataBindings.Add("Text", useCase, "Name", false, DataSourceUpdateMode.OnPropertyChanged);
            textBoxName.Validating += TextBoxName_Validating;
        }

        /// <summary>
        /// While this is null, TextBoxName_Validating skips the uniqueness check and refuses only
        /// an empty name.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public EfficiencyEngine EfficiencyEngine { get; set; }

        public IUseCase UseCase { get; private set; }

        public string Title
        {
            get { return labelTitle.Text; }
            set { labelTitle.Text = value; }
        }

        public override void CancelCurrentEdit()
        {
            base.CancelCurrentEdit();
            // Reads every binding in the edit control back from the use case, so the boxes show
            // the use case's values again.
            editUseCaseProperties.CancelCurrentEdit();
        }

        public override void EndCurrentEdit()
        {
            base.EndCurrentEdit();
            // Writes every binding in the edit control to the use case.
            editUseCaseProperties.EndCurrentEdit();
        }

        /// <summary>
        /// Adds a text box for a decimal input, bound to the use case's property and refused when
        /// outside minValue..maxValue.
        /// </summary>
        protected TextBox AddDecimalItem(string label, string property, decimal minValue, decimal maxValue)
        {
            var textBox = new TextBox();
            editUseCaseProperties.AddItem(label, textBox);
            // Formatting is on here, so the bound decimal or int property is converted to and from
            // the box's text.
            textBox.DataBindings.Add("Text", UseCase, property, true, DataSourceUpdateMode.OnPropertyChanged);
            // Cancelling Validating keeps the box invalid, so the wizard's Next, which calls
            // ValidateChildren, stays on this page.
            textBox.Validating += (s, e) => e.Cancel = !ValidateDecimal(textBox, minValue, maxValue);
            return textBox;
        }

        private void TextBoxName_Validating(object sender, CancelEventArgs e)
        {
            string name = textBoxName.Text.Trim();
            // The use case being edited is left out, so keeping its own name passes. The typed
            // name is trimmed before the equality test, which is case-sensitive: with "Mail"
            // already in the engine, "Mail " is refused while "mail" passes.
            bool taken = EfficiencyEngine != null && EfficiencyEngine.UseCases.Any(u => u != UseCase && u.Name == name);
            string message = name.Length == 0 ? Resources.GenericUseCase_Label_Name : taken ? Resources.UseCase_NameAlreadyExists : null;
            // A null message clears any earlier error on the box.
            errorProvider1.SetError(textBoxName, message);
            e.Cancel = message != null;
        }
    }

    public class GenericUseCasePropertyPage : UseCasePropertyPage
    {
        public GenericUseCasePropertyPage(IProvidesGenericUseCaseProperties useCase) : base(useCase)
        {
            editUseCaseProperties.AddItem(Resources.GenericUseCase_Label_Name, textBoxName);
            // Data size and growth have no practical upper bound; turnover and duplication are
            // percentages held to 0..100.
            AddDecimalItem(Resources.GenericUseCase_Label_DataSize, "DataSize_TiB", 0, decimal.MaxValue);
            AddDecimalItem(Resources.GenericUseCase_Label_BlockTurnOverPerDay, "BlockTurnOverPerActiveDay_Percent", 0, 100);
            AddDecimalItem(Resources.GenericUseCase_Label_DataGrowthPerYear, "DataGrowthPerYear_Percent", 0, decimal.MaxValue);
            AddDecimalItem(Resources.GenericUseCase_Label_InternalDuplication, "InternalDuplication_Percent", 0, 100);
            // SplitToolTipText wraps the tool tip into lines of about sixty characters.
            toolTip1.SetToolTip(editUseCaseProperties, SplitToolTipText(Resources.GenericUseCase_ToolTip));
        }
    }

    public class ExchangeUseCasePropertyPage : UseCasePropertyPage
    {
        public ExchangeUseCasePropertyPage(ExchangeUseCase useCase) : base(useCase)
        {
            editUseCaseProperties.AddItem(Resources.ExchangeUseCase_Label_Name, textBoxName);
            // The lower bound of 1 refuses an Exchange use case with no users.
            AddDecimalItem(Resources.ExchangeUseCase_Label_UserCount, "UserCount", 1, int.MaxValue);
            // The sizing formulas know the 256 and 1024 MB quotas only.
            var quota = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList, DataSource = new[] { 256, 1024 } };
            editUseCaseProperties.AddItem(Resources.ExchangeUseCase_Label_MailQuota, quota);
            // The combo's items are boxed ints from the array, so the selected one is passed to
            // MailQuota_MiB as 256 or 1024.
            quota.DataBindings.Add("SelectedItem", useCase, "MailQuota_MiB", false, DataSourceUpdateMode.OnPropertyChanged);
        }
    }
}
