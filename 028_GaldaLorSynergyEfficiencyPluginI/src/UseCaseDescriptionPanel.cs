/*
 * Shows a fixed description layout whose title text can be read and replaced through Title.
 */
using System.Windows.Forms;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
	public partial class UseCaseDescriptionPanel : UserControl
	{
		public UseCaseDescriptionPanel()
		{
			InitializeComponent();
		}

		public string Title {
			get
			{
				return label1.Text;
			}
		
			set 
			{
				label1.Text = value;
				label1.Invalidate();
			}
		}
	}
}
