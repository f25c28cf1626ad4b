/*
 * Shows a found update as an HTML message in a WebBrowser control, with OK and Cancel buttons
 * whose choice becomes the dialog result. The constructor only stores the component name, both
 * versions, the force flag and the optional notes URL; the controls are not built until
 * initComponent runs, which the caller must do on the UI thread before showing the form. On load
 * the texts are HTML-encoded and filled into a resource template together with the form's
 * background colour as an HTML rgb value and the notes link. A forced update uses other title and
 * template resources and removes Cancel so only OK remains.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using System.Diagnostics;
using System.Net;
using Microsoft.Win32;

namespace com.galdalor.pelnevan.synergy.bootstrap
{
	public class dlgUpdateFound : System.Windows.Forms.Form
	{
		#region PRIVATE INSTANCE VARIABLES
		private bool			bForceUpdate;
		private string			strComponent		= String.Empty;
		private string			strOldVersion		= String.Empty;
		private string			strNewVersion		= String.Empty;
		private string			strNotesURL			= String.Empty;
		#endregion

		#region CONSTRUCTOR/DESTRUCTOR
		public dlgUpdateFound( string component, string oldVersion, string newVersion, bool forceUpdate, string notesURL )
		{
			bForceUpdate				= forceUpdate;
			strComponent				= component;
			strOldVersion				= oldVersion;
			strNewVersion				= newVersion;
			strNotesURL					= notesURL;
		}
		#endregion

		internal void initComponent()
		{
			InitializeComponent();
		}

		#region EVENT HANDLERS
		private void btnOK_Click(object sender, System.EventArgs e)
		{
			DialogResult	= System.Windows.Forms.DialogResult.OK;
			Close();
		}

		private void btnCancel_Click(object sender, System.EventArgs e)
		{
			DialogResult	= System.Windows.Forms.DialogResult.Cancel;
			Close();
		}

		private void dlgUpdateFound_Load(object sender, System.EventArgs e)
		{
			// C# Format for HTML Color...
			string rgbColor			= "rgb({0},{1},{2})";

			// Convert our current background color into an HTML one...
			string htmlBackColor	= String.Format( rgbColor, this.BackColor.R,
												   this.BackColor.G, 
												   this.BackColor.B );
			// With an empty notes URL the notes slot receives an empty string, so the template
			// shows no link; the URL is encoded here, so strNotes is not encoded again below.
			string strNotes			= ( strNotesURL.Length > 0 ) ?
							String.Format( com.galdalor.pelnevan.synergy.bootstrap.Properties.Resources.MSG_NOTES_URL, WebUtility.HtmlEncode( strNotesURL ) )
							: String.Empty;
			// Array order fixes the template placeholders: {0} new version, {1} component, {2} old
			// version, {3} background colour, {4} notes HTML; every message template must use
			// these indexes.
			string[] strData		= { WebUtility.HtmlEncode( strNewVersion ), WebUtility.HtmlEncode( strComponent ),
										WebUtility.HtmlEncode( strOldVersion ), htmlBackColor, strNotes };
			if ( bForceUpdate == true )
			{
				this.Text						= com.galdalor.pelnevan.synergy.bootstrap.Properties.Resources.TITLE_FORCE_UPDATE;
				wbMessages.DocumentText	= String.Format( com.galdalor.pelnevan.synergy.bootstrap.Properties.Resources.MSG_FORCE_UPDATE, 
					strData );
				// Hiding and disabling Cancel and clearing CancelButton means Escape no longer
				// closes the dialog with Cancel.
				btnCancel.Visible		= false;
				btnCancel.Enabled		= false;
				this.CancelButton		= null;
			}
			else
			{
				this.Text				= com.galdalor.pelnevan.synergy.bootstrap.Properties.Resources.TITLE_UPDATE_FOUND;
				wbMessages.DocumentText	= String.Format( com.galdalor.pelnevan.synergy.bootstrap.Properties.Resources.MSG_UPDATE_FOUND, 
					strData );
			}
		}
		#endregion

		#region Dispose( bool disposing )
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		[System.Diagnostics.DebuggerNonUserCode]
		protected override void Dispose( bool disposing )
		{
			try
			{
				if ( disposing )
				{
					if(components != null)
					{
						components.Dispose();
					}
				}
			}
			finally
			{
				base.Dispose( disposing );
			}
		}
		#endregion

		#region Windows Form Designer generated code

		internal System.Windows.Forms.TableLayoutPanel layoutButtons;
		internal System.Windows.Forms.Button btnOK;
		internal System.Windows.Forms.Button btnCancel;
		private System.ComponentModel.IContainer components;
		internal System.Windows.Forms.WebBrowser wbMessages;

		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough]
		private void InitializeComponent()
		{
			this.layoutButtons = new System.Windows.Forms.TableLayoutPanel();
			this.btnOK = new System.Windows.Forms.Button();
			this.btnCancel = new System.Windows.Forms.Button();
			this.wbMessages = new System.Windows.Forms.WebBrowser();
			this.layoutButtons.SuspendLayout();
			this.SuspendLayout();
			// 
			// layoutButtons
			// 
			this.layoutButtons.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
			this.layoutButtons.AutoSize = true;
			this.layoutButtons.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.layoutButtons.ColumnCount = 2;
			this.layoutButtons.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50F));
			this.layoutButtons.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50F));
			this.layoutButtons.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20F));
			this.layoutButtons.Controls.Add(this.btnOK, 0, 0);
			this.layoutButtons.Controls.Add(this.btnCancel, 1, 0);
			this.layoutButtons.Location = new System.Drawing.Point(371, 265);
			this.layoutButtons.Name = "layoutButtons";
			this.layoutButtons.RowCount = 1;
			this.layoutButtons.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50F));
			this.layoutButtons.Size = new System.Drawing.Size(128, 32);
			this.layoutButtons.TabIndex = 0;
			// 
			// btnOK
			// 
			this.btnOK.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
			this.btnOK.AutoSize = true;
			this.btnOK.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.btnOK.Location = new System.Drawing.Point(3, 3);
			this.btnOK.Name = "btnOK";
			this.btnOK.Size = new System.Drawing.Size(58, 26);
			this.btnOK.TabIndex = 0;
			this.btnOK.Text = "OK";
			this.btnOK.Click += new System.EventHandler(this.btnOK_Click);
			// 
			// btnCancel
			// 
			this.btnCancel.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
			this.btnCancel.AutoSize = true;
			this.btnCancel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.btnCancel.Location = new System.Drawing.Point(67, 3);
			this.btnCancel.Name = "btnCancel";
			this.btnCancel.Size = new System.Drawing.Size(58, 26);
			this.btnCancel.TabIndex = 1;
			this.btnCancel.Text = "Cancel";
			this.btnCancel.Click += new System.EventHandler(this.btnCancel_Click);
			// 
			// wbMessages
			// 
			this.wbMessages.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
			this.wbMessages.Location = new System.Drawing.Point(9, 11);
			this.wbMessages.Margin = new System.Windows.Forms.Padding(2);
			this.wbMessages.MinimumSize = new System.Drawing.Size(15, 17);
			this.wbMessages.Name = "wbMessages";
			this.wbMessages.ScrollBarsEnabled = false;
			this.wbMessages.Size = new System.Drawing.Size(494, 237);
			this.wbMessages.TabIndex = 1;
			// 
			// dlgUpdateFound
			// 
			this.AcceptButton = this.btnOK;
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
			this.CancelButton = this.btnCancel;
			this.ClientSize = new System.Drawing.Size(512, 311);
			this.Controls.Add(this.wbMessages);
			this.Controls.Add(this.layoutButtons);
			this.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "dlgUpdateFound";
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Text = "Update found!";
			this.Load += new System.EventHandler(this.dlgUpdateFound_Load);
			this.layoutButtons.ResumeLayout(false);
			this.layoutButtons.PerformLayout();
			this.ResumeLayout(false);
			this.PerformLayout();

		}
		#endregion
	}
}
