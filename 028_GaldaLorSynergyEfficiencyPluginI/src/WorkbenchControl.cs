/*
 * Hosts three workbench panels, hands them one shared engine, and re-raises wizard, save and
 * export requests as the control's own events with itself as sender. A toolbar click, Alt+W, or a
 * wizard request from the use-case panel all lead to the same StartWizard event. Key preview traps
 * Alt+W and removes the queued character messages it would produce.
 */
using System;
using System.Windows.Forms;
using Syncfusion.Windows.Forms.Tools;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using System.ComponentModel;
using System.Runtime.InteropServices;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    public partial class WorkbenchControl : UserControl
    {
        EfficiencyEngine efficiencyEngine;

        /// <summary>
        /// Called with PM_REMOVE, this takes queued messages in a range off the queue so they are
        /// never dispatched.
        /// </summary>
        [DllImport("user32.dll", EntryPoint = "PeekMessage", CharSet = CharSet.Auto)]
        private static extern bool PeekMessage([In, Out] ref MSG msg, HandleRef hwnd, int msgMin, int msgMax, int remove);

        /// <summary>
        /// Field order must match the native MSG structure, because PeekMessage fills it through
        /// the reference.
        /// </summary>
        private struct MSG
        {
            public IntPtr Hwnd;
            public int Message;
            public IntPtr WParam;
            public IntPtr LParam;
            public int Time;
            public int PointX;
            public int PointY;
        }
            
        public WorkbenchControl()
        {       
            InitializeComponent();

            // Relaying the panel's request lets listeners subscribe on this control alone.
            useCasesPanel1.StartWizard += new StartWizardEventHandler(UseCasesPanel1_StartWizard);
        }

        #region Public Events

        public event StartWizardEventHandler StartWizard;

        public event ExportToFileEventHandler ExportToFile;
        public event SaveToMyPortfolioEventHandler SaveToMyPortfolio;
        #endregion

        #region Public Properties

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public EfficiencyEngine EfficiencyEngine
        {
            get { return efficiencyEngine; }
            // The same engine instance, or null, goes to all three panels so they work on shared
            // data.
            set
            {
                efficiencyEngine = value;

                useCasesPanel1.EfficiencyEngine = value;
                poolsSitesPanel1.EfficiencyEngine = value;
                graphs1.EfficiencyEngine = value;
            }
        }
     
        #endregion

        #region Event Handlers Section

        protected override bool ProcessKeyPreview(ref Message m)
        {
            const int WM_KEYDOWN = 0x100;
            const int WM_CHAR = 0x102;
            const int WM_SYSKEYDOWN = 0x104;
            const int WM_SYSCHAR = 0x106;
            const int WM_IME_CHAR = 0x286;

            // Character messages pass straight to the base class; key messages carry the virtual
            // key code in WParam, so Alt+W becomes Keys.W | Keys.Alt.
            if (m.Msg != WM_CHAR && m.Msg != WM_SYSCHAR && m.Msg != WM_IME_CHAR)
            {
                KeyEventArgs evtArgs = new KeyEventArgs((Keys)(int)(long)m.WParam | ModifierKeys);
                // Key-up messages build args but never reach TrappedKeyDown, so they stay
                // unhandled and go to the base class.
                if (m.Msg == WM_KEYDOWN || m.Msg == WM_SYSKEYDOWN)
                    TrappedKeyDown(evtArgs);

                // A suppressed key-down has already queued its character message, for Alt+W a
                // WM_SYSCHAR; draining all three kinds stops it reaching the focused control.
                if (evtArgs.SuppressKeyPress)
                {
                    RemovePendingMessages(WM_CHAR, WM_CHAR);
                    RemovePendingMessages(WM_SYSCHAR, WM_SYSCHAR);
                    RemovePendingMessages(WM_IME_CHAR, WM_IME_CHAR);
                }

                // Returning true ends preview processing for this message.
                if (evtArgs.Handled)
                    return evtArgs.Handled;
            }
            return base.ProcessKeyPreview(ref m);
        }

        private void RemovePendingMessages(int msgMin, int msgMax)
        {
            const int PM_REMOVE = 0x1;
            // Reading Handle on a disposed control throws, so the drain is skipped then.
            if (!this.IsDisposed)
            {
                MSG msg = new MSG();
                IntPtr hWnd = this.Handle;

                // The loop stops once no message in the range is left.
                try
                {
                    while (PeekMessage(ref msg, new System.Runtime.InteropServices.HandleRef(this, hWnd), msgMin, msgMax, PM_REMOVE))
                    {
                        // Destroy the messages removed by PeekMessage
                    }
                }
                catch (TypeLoadException)
                {
                    // Mono has no user32 PeekMessage (DllNotFound or EntryPointNotFound); SuppressKeyPress already keeps the character from arriving.
                }
            }
        }

        private void TrappedKeyDown(KeyEventArgs e)
        {
            // Only Alt+W is trapped; setting both flags makes ProcessKeyPreview consume the key
            // and drain its characters.
            if (e.Alt && e.KeyCode == Keys.W)
            {
                e.Handled = true;
                e.SuppressKeyPress = true;
                OnStartWizard(new StartWizardEventArgs());
            }
        }


        /// <summary>
        /// Without a subscriber the click does nothing.
        /// </summary>
        private void ButtonExportToFile_Click(Object sender, EventArgs e)
        {
            if (ExportToFile != null)
            {
                ExportToFile(this, new EventArgs());
            }
        }

        #endregion

        #region Event Handlers for Wizard
        private void ButtonWizard_Click(Object sender, EventArgs e)
        {
            OnStartWizard(new StartWizardEventArgs());
        }

        private void UseCasesPanel1_StartWizard(Object sender, StartWizardEventArgs e)
        {
            OnStartWizard(e);
        }

        /// <summary>
        /// The arguments pass through unchanged, including those from the use-case panel.
        /// </summary>
        private void OnStartWizard(StartWizardEventArgs e)
        {
            if (StartWizard != null)
            {
                StartWizard(this, e);
            }
        }

        /// <summary>
        /// As with export, nothing happens unless a listener is attached.
        /// </summary>
        private void ButtonSaveData_Click(Object sender, EventArgs e)
        {
            if (SaveToMyPortfolio != null)
            {
                SaveToMyPortfolio(this, new EventArgs());
            }
        }
        #endregion
    }
}
