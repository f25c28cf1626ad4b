/*
 * Setting either details property fills the read-only text boxes, and only the first report
 * supplies subject and date. Setting Messages rebinds the grid and queues a row resize. Clear
 * resets everything through these same setters. Cell formatting colours the Level column by
 * reading the stored message sequence at the grid's row index, so grid rows must keep that
 * sequence's order.
 */
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Synergy.AsupParsing;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
	public partial class AsupParsingResultReviewControl : UserControl, IHelpUsersReviewAsupParsingResults
	{
		#region Fields

		private AsupDetails asup1;
		private AsupDetails asup2;
		private System.Collections.Generic.IEnumerable<AsupParsingMessage> messages;

		#endregion
		#region Constructor

		public AsupParsingResultReviewControl()
		{
			this.InitializeComponent();
		}

		
		#endregion
		#region Properties

		public AsupDetails Asup1Details
		{
			get
			{
				return this.asup1;
			}

			set
			{
				this.asup1 = value;

				if (value != null)
				{
					this.textAsupID1.Text = value.AsupID;
					this.textHost1.Text = string.Format("{0} ({1})", value.HostName, value.HostSerial);

                    // A null subject empties the box.
                    if (value.Subject != null)
                    {
                        this.textSubject.Text = value.Subject;
                    }
                    else
                    {
                        this.textSubject.Text = string.Empty;
                    }

                    // The short date pattern follows the current culture.
                    this.textDate.Text = value.Date.ToShortDateString();
				}
				else
				{
					// Subject and date are cleared here because only the first report fills them.
					this.textAsupID1.Text = string.Empty;
					this.textHost1.Text = string.Empty;
					this.textSubject.Text = string.Empty;
					this.textDate.Text = string.Empty;
				}
			}
		}

		public AsupDetails Asup2Details
		{
			get
			{
				return this.asup2;
			}

			set
			{
				this.asup2 = value;

				if (value != null)
				{
					this.textAsupID2.Text = value.AsupID;
					this.textHost2.Text = string.Format("{0} ({1})", value.HostName, value.HostSerial);
				}
				else
				{
					this.textAsupID2.Text = string.Empty;
					this.textHost2.Text = string.Empty;
				}
			}
		}

		public System.Collections.Generic.IEnumerable<AsupParsingMessage> Messages
		{
            get
            {
                return this.messages;
            }

			set
			{
				this.messages = value;

                this.simpleAsupMessageBindingSource.DataSource = value;

				if (value != null)
				{
					// The resize is deferred until after the grid has processed the new binding.
					// BeginInvoke needs the control's window handle to exist.
					this.BeginInvoke((MethodInvoker)(() =>
					{
						this.dataGridView1.AutoResizeRows();
					}));
				}
			}
		}

		#endregion
		#region Methods

		/// <summary>
		/// Passing null through each setter empties the text boxes and unbinds the grid.
		/// </summary>
		public void Clear()
		{
			this.Asup1Details = null;
			this.Asup2Details = null;
			this.Messages = null;
		}

		#endregion
		#region Event Handlers

		private void DataGridView1_CellFormatting(object sender, DataGridViewCellFormattingEventArgs e)
		{
			// Index 2 is the Level column, the third one added. Users reordering columns change
			// display order, not this index.
			if (e.ColumnIndex != 2)
			{
				return;
			}

			// ElementAt on a non-indexed sequence walks from the start for every formatted cell.
			switch (this.messages.ElementAt(e.RowIndex).Level)
			{
				case AsupParsingMessage.WarningLevel.Info:
					break;
				case AsupParsingMessage.WarningLevel.Warning:
					e.CellStyle.ForeColor = Color.Orange;
					break;
				case AsupParsingMessage.WarningLevel.Refusal:
					e.CellStyle.ForeColor = Color.OrangeRed;
					break;
				case AsupParsingMessage.WarningLevel.Error:
					e.CellStyle.ForeColor = Color.OrangeRed;
					break;
				case AsupParsingMessage.WarningLevel.Crash:
					e.CellStyle.ForeColor = Color.Red;
					break;
				default:
					break;
			}
		}
		#endregion
	}
}
