/*
 * Provides a base wizard page for use-case pages that keeps the numeric checks, error icons and
 * binding edits in one place. Derived pages check a text box with ValidateDecimal, which shows or
 * clears an icon on errorProvider1 and returns whether the value passed. EndCurrentEdit and
 * CancelCurrentEdit visit every binding manager on the page to commit or discard pending edits.
 * When validation of the page itself succeeds, the page marks its wizard status as Valid.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Properties;
using GaldaLor.Synergy.Wizard;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    public class UseCaseWizardPage : WizardPage
    {
        private IContainer components;
        protected ErrorProvider errorProvider1;
        protected ToolTip toolTip1;

        public UseCaseWizardPage()
        {
            InitializeComponent();
            // Validated fires only when Validating was not cancelled, so the status turns Valid
            // only after a successful validation pass.
            Validated += UseCaseWizardPage_Validated;
        }

        public virtual void CancelCurrentEdit()
        {
            // Each BindingContext entry's value is read as a WeakReference, and managers that have
            // already been collected are skipped.
            foreach (DictionaryEntry entry in BindingContext)
            {
                WeakReference reference = entry.Value as WeakReference;
                if (reference.IsAlive)
                {
                    BindingManagerBase bindingManagerBase = reference.Target as BindingManagerBase;
                    bindingManagerBase.CancelCurrentEdit();
                }
            }
        }

        public virtual void EndCurrentEdit()
        {
            foreach (DictionaryEntry entry in BindingContext)
            {
                WeakReference reference = entry.Value as WeakReference;
                if (reference.IsAlive)
                {
                    BindingManagerBase bindingManagerBase = reference.Target as BindingManagerBase;
                    // Writes the values pending in bound controls back into their data sources.
                    bindingManagerBase.EndCurrentEdit();
                }
            }
        }

        protected virtual void PopulateControls()
        {
        }

        protected virtual void CreateDataBindings()
        {
        }

        /// <summary>
        /// Returns true only when the text parses with the current culture and minValue &lt;= value
        /// &lt;= maxValue, so both bounds pass. For example, with bounds 0 and 100, "-5" gives
        /// "Please enter a value greater than zero", and "abc" gives the numeric message.
        /// </summary>
        protected bool ValidateDecimal(Control control, decimal minValue, decimal maxValue)
        {
            // Attempt Control Value Parse
            string message = null;
            decimal value;
            if (Decimal.TryParse(control.Text, out value))
            {
                // Check Minimum Value
                if (value < minValue)
                {
                    string valueString = minValue.ToString();
                    string format = Resources.Wizard_Validate_GreaterThan;
                    // A bound of 0 or 1 is shown as the resource word rather than as digits.
                    if (minValue == 0)
                    {
                        valueString = Resources.Wizard_Validate_Zero;
                    }
                    else if (minValue == 1)
                    {
                        valueString = Resources.Wizard_Validate_One;
                    }
                    message = string.Format(format, valueString);
                }
                    // Check Maximum Value
                else if (value > maxValue)
                {
                    string valueString = maxValue.ToString();
                    string format = Resources.Wizard_Validate_LessThan;
                    if (maxValue == 0)
                    {
                        valueString = Resources.Wizard_Validate_Zero;
                    }
                    else if (maxValue == 1)
                    {
                        valueString = Resources.Wizard_Validate_One;
                    }
                    message = string.Format(format, valueString);
                }
            }
            else
            {
                message = Resources.Wizard_Validate_Numeric;
            }

            // Set Error Message
            errorProvider1.SetError(control, message);

            // Return Result
            return message == null;
        }

        /// <summary>
        /// Sets the wizard status panel's state for this page.
        /// </summary>
        private void UseCaseWizardPage_Validated(object sender, EventArgs e)
        {
            this.ValidationStatus = WizardStatusPanel.PageValidationStatus.Valid;
        }

        protected override void Dispose(bool disposing)
        {
            if ((disposing) && (this.components != null))
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            this.errorProvider1 = new System.Windows.Forms.ErrorProvider(this.components);
            this.toolTip1 = new System.Windows.Forms.ToolTip(this.components);
            ((System.ComponentModel.ISupportInitialize)(this.errorProvider1)).BeginInit();
            this.SuspendLayout();
            // 
            // errorProvider1
            // 
            this.errorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink;
            this.errorProvider1.ContainerControl = this;
            // 
            // UseCaseWizardPage
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.DoubleBuffered = true;
            this.Name = "UseCaseWizardPage";
            this.Size = new System.Drawing.Size(359, 356);
            ((System.ComponentModel.ISupportInitialize)(this.errorProvider1)).EndInit();
            this.ResumeLayout(false);

        }
    }
}
