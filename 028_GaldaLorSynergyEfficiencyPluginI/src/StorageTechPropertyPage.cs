/*
 * Base wizard page for one space-saving feature of a use case, showing a title, a description and
 * an edit control of labelled inputs. Subclasses supply tooltip and description text through the
 * virtual getters and expose their on/off flag through OptionsEnabled. Options reads the
 * provisioning options straight from the use case, and is null when there is no use case.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.Wizard;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    public partial class StorageTechPropertyPage : UseCaseWizardPage
    {
        protected WizardEditControl editStorageTechProperties;

        #region constructors

        public StorageTechPropertyPage()
            : this(null)
        {
        }

        public StorageTechPropertyPage(IUseCase useCase)
        {
            // These virtual calls run the subclass overrides before the subclass constructor body
            // has run, so an override must not rely on subclass fields.
            ToolTipText = GetToolTipText();
            Description = GetDescriptionText();
            UseCase = useCase;
            // This call is required by the Windows Form Designer.
            InitializeComponent();
            // One column as wide as the page, so a long description wraps rather than widening the page.
            tableLayoutPanel1.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 100F));
            labelTechDescription.Text = GetDescriptionText();
        }

        #endregion constructors

        #region properties

        public string Title
        {
            get { return labelTitle.Text; }
            set { labelTitle.Text = value; }
        }

        public string ToolTipText { get; protected set; }

        public string Description { get; protected set; }

        public IUseCase UseCase { get; private set; }

        public virtual bool OptionsEnabled { get; set; }

        protected UseCaseProvisioningOptions Options
        {
            get { return UseCase?.WorkloadProvisioningOptions; }
        }

        #endregion properties

        #region virtual methods

        protected virtual string GetToolTipText()
        {
            return string.Empty;
        }

        protected virtual string GetDescriptionText()
        {
            return string.Empty;
        }

        #endregion virtual methods

        private void Panel1_Resize(object sender, EventArgs e)
        {
            // Keeps the edit control as wide as its panel minus the horizontal padding: a
            // 400-pixel panel with 10 pixels of padding on each side gives 380.
            editStorageTechProperties.Width = editStorageTechProperties.Parent.Width - editStorageTechProperties.Parent.Padding.Horizontal;
        }
    }
}
