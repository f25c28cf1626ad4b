/*
 * Lets the user find a storage system's reports through the embedded search control, then copies
 * the chosen report into the form's own results data set, along with its partner, system, query
 * and section rows. The view tab is bound to that data set. A background loader then fills in
 * section contents and merges its partial and final results into the same data set, so the list
 * and text update while loading runs. The save button doubles as a cancel button until the loader
 * reports completion. currentAsup is the shared state: cloneFromData or an import sets it, and the
 * save and load-remaining paths read it. The search selection is held apart until it is imported.
 */
using System;
using System.Net.Cache;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using System.Text.RegularExpressions;
using System.Drawing.Text;
using Microsoft.Win32;
using System.Collections.Generic;
using com.galdalor.pelnevan.synergy.pluginAPI;
using com.galdalor.pelnevan.synergy.plugins.importer.Properties;
using com.galdalor.pelnevan.synergy.AsupWrangler;

namespace com.galdalor.pelnevan.synergy.plugins.importer
{   
    public class AsupViewerForm : SynergyForm
    {
        /// <summary>
        /// After an import this points at the copy inside results, not at the search control's row,
        /// so later loads and saves work on the form's own data.
        /// </summary>
        AsupSearchResults.FoundAsupRow currentAsup;

        AsupSearchResults.FoundAsupRow selectedSearchAsup;

        public AsupViewerForm()
        {
        }

        public AsupViewerForm( SynergyPlugin plugin, MyPortfolioDataRootNode cloneFrom ) : base( plugin, cloneFrom )
        {
        }
        

        protected override void initializeForm()
        {
            this.InitializeComponent();
        }

        void ImporterForm_Load( object sender, EventArgs e )
        {
            // Searching is allowed only when the plugin runs in the Installed framework context.
            asupSearchForm.SearchEnabled = myPlugin.getFrameworkContext().Equals(ISynergyPluginOwner.FrameworkContext.Installed);

            // When currentAsup is already set, which cloneFromData does, the form opens straight
            // on the view tab instead of the search tab.
            if (currentAsup != null)
            {
                this.ImportSelectedAsup(currentAsup);
                return;
            }
            // The view tab stays hidden until a report has been imported.
            MainTabControl.TabPages.Remove(ViewTabPage);
            SearchTabPage.Select();
            asupSearchForm.SelectSearchBox();
        }        

        void AsupContextMenu_Import_Click( object sender, EventArgs e )
        {

        }

        void AsupContextMenu_Browse_Click( object sender, EventArgs e )
        {

        }

        /// <summary>
        /// Clears results so that only this report and its partner are ever held, copies their rows
        /// in, and fills the metadata boxes from the copy. It then starts the background section
        /// load, during which the save button acts as Cancel.
        /// </summary>
        void ImportSelectedAsup( AsupSearchResults.FoundAsupRow selectedAsup )
        {
            results.Clear();
            ImportRowsCorrespondingToAsup(selectedAsup);
            if (selectedAsup.PartnerAsup != null) {
                ImportRowsCorrespondingToAsup(selectedAsup.PartnerAsup);
            }

            // Because import creates a copy of the row, we need to find the imported copy in the results table
            DataRow[] copyOfSelectedAsup = results.FoundAsup.Select(string.Format("AsupIdentifier = '{0}'", selectedAsup.AsupIdentifier));
            // For example, identifier AE42 gives the filter "AsupIdentifier = 'AE42'", which matches
            // the copy that was just imported.
            currentAsup = (AsupSearchResults.FoundAsupRow) copyOfSelectedAsup[0];
            // Removing the tab before adding it keeps a single view tab, whether or not one was
            // already shown.
            MainTabControl.TabPages.Remove(ViewTabPage);
            MainTabControl.TabPages.Add(ViewTabPage);

            textSubject.Text = currentAsup.Subject;
            textDate.Text = currentAsup.Date.ToShortDateString();
            textHostname.Text = string.Format("{0}.{1}", currentAsup.FoundSystemRow.HostName, currentAsup.FoundSystemRow.Domain);
            textSerial.Text = currentAsup.FoundSystemRow.SerialNumber;
            this.MainTabControl.SelectedTab = this.ViewTabPage;
            // buttonSave_Click tells cancel from save by this text, and LoadCompleted sets it back
            // to Save.
            buttonSave.Text = Resources.Cancel;
            buttonSave.Enabled = true;
            buttonLoadRemaining.Enabled = false;
            asupSectionLoader.LoadAsupSections( new SectionLoadOptions(selectedAsup) );
        }

        /// <summary>
        /// Copies, in order, the report's query row, its system row, the report itself and each of
        /// its sections into results.
        /// </summary>
        private void ImportRowsCorrespondingToAsup( AsupSearchResults.FoundAsupRow selectedAsup )
        {
            // An ASUP and its partner come from the same query; its row is made once (ImportRow
            // twice would give two rows of one unique query string, and the saved copy would not load).
            results.SearchQuery.FindOrCreateSearchQueryRow(selectedAsup.FoundSystemRow.QueryRow.QueryString);
            results.FoundSystem.ImportRow(selectedAsup.FoundSystemRow);
            results.FoundAsup.ImportRow(selectedAsup);

            AsupSearchResults.AsupSectionRow[] sections = selectedAsup.GetAsupSectionRows();
            foreach (AsupSearchResults.AsupSectionRow section in sections)
            {
                results.AsupSection.ImportRow(section);
            }
        }

        /// <summary>
        /// While the text reads Cancel, a click asks the loader to stop and disables the button as
        /// Cancelling until LoadCompleted re-enables it. Otherwise it builds a portfolio node from
        /// currentAsup and hands it to the plugin.
        /// </summary>
        void buttonSave_Click( object sender, EventArgs e )
        {
            if (buttonSave.Text.Equals(Resources.Cancel))
            {
                asupSectionLoader.Cancel();
                buttonSave.Text = Resources.Cancelling;
                buttonSave.Enabled = false;
                return;
            }

            MyPortfolioDataRootNode rootNode = SavingAndLoading.BuildMyPortfolioDataRootNode(myPlugin, currentAsup, null);
            myPlugin.copyDataToMyPortfolio(rootNode);
        }

        /// <summary>
        /// Ignores a null node or one whose type is not this plugin's id. Otherwise it takes the
        /// first report row of the parsed results as currentAsup, which the Load handler then
        /// imports.
        /// </summary>
        protected override void cloneFromData( MyPortfolioDataRootNode rootNode )
        {
            if (rootNode == null)
            {
                return;
            }
            if (rootNode.NodeType != myPlugin.getPluginId())
            {
                return;
            }

            var parsed = SavingAndLoading.ParseMyPortfolioDataRootNode(rootNode);
			AsupSearchResults sr = parsed.SearchResults;
            currentAsup = ((DataTable)sr.FoundAsup).Rows[0] as AsupSearchResults.FoundAsupRow;
        }

        /// <summary>
        /// Shows disabled placeholder text when there is no current row, when its contents are not
        /// loaded yet, or when the section name ends in ".gz". Otherwise it shows the contents,
        /// with line feeds widened to CRLF for the multiline TextBox, so "a\nb" becomes "a\r\nb".
        /// </summary>
        void sectionBindingSource_CurrentChanged( object sender, EventArgs e )
        {
            DataRowView current = (DataRowView) this.sectionBindingSource.Current;
            if (current == null)
            {
                textAsupSection.Text = Resources.ThisPageIntentionallyLeftBlank;
                textAsupSection.Enabled = false;
                return;
            }
            AsupSearchResults.AsupSectionRow row = (AsupSearchResults.AsupSectionRow) current.Row;
            if (row.Contents == null)
            {
                textAsupSection.Text = Resources.NotDisplayedBecauseNotLoaded;
                textAsupSection.Enabled = false;
                return;
            }
            if (row.Section.EndsWith(".gz"))
            {
                textAsupSection.Text = Resources.NotDisplayedBecauseCompressed;
                textAsupSection.Enabled = false;
                return;
            }
            textAsupSection.Text = Regex.Replace(row.Contents, "\n", "\r\n");
            textAsupSection.Enabled = true;
        }

        /// <summary>
        /// Averages two channel values with integer division; for example, 0 and 255 give 127.
        /// </summary>
        static int MixColorByte( byte A, byte B )
        {
            return (A + B) / 2;
        }

        /// <summary>
        /// Owner-draws each section name. Sections whose contents are still null get a colour
        /// halfway between the fore and back colours, so they look greyed until loaded.
        /// </summary>
        private void listAsupSections_DrawItem( object sender, DrawItemEventArgs e )
        {
            // An index of -1 arrives when there is no item to draw.
            if (e.Index < 0)
            {
                return;
            }

            e.DrawBackground();
            DataRowView item = (DataRowView) this.listAsupSections.Items[e.Index];
            AsupSearchResults.AsupSectionRow row = (AsupSearchResults.AsupSectionRow) item.Row;

            Brush brush = new SolidBrush(e.ForeColor);
            if (row.Contents == null)
            {
                Color disabledForeColor = Color.FromArgb(MixColorByte(e.ForeColor.A, e.BackColor.A),
                                                         MixColorByte(e.ForeColor.R, e.BackColor.R),
                                                         MixColorByte(e.ForeColor.G, e.BackColor.G),
                                                         MixColorByte(e.ForeColor.B, e.BackColor.B));
                brush.Dispose();
                brush = new SolidBrush(disabledForeColor);
            }

            e.Graphics.TextRenderingHint = TextRenderingHint.ClearTypeGridFit;
            e.Graphics.DrawString(row.Section, e.Font, brush, e.Bounds, StringFormat.GenericDefault);
            brush.Dispose();
            e.DrawFocusRectangle();
        }

        /// <summary>
        /// Restarts the loader for currentAsup with SkipNothing, so sections passed over by the
        /// default options are fetched too. The buttons enter the same cancel state that
        /// ImportSelectedAsup sets.
        /// </summary>
        private void buttonLoadRemaining_Click( object sender, EventArgs e )
        {
            buttonLoadRemaining.Enabled = false;
            buttonSave.Text = Resources.Cancel;
            buttonSave.Enabled = true;
            SectionLoadOptions options = new SectionLoadOptions(currentAsup) { SkipOptions = SectionSkipOptions.SkipNothing };
            asupSectionLoader.LoadAsupSections( options );
        }

        /// <summary>
        /// Repaints only the changed item, so its colour turns normal when its contents arrive.
        /// GetItemRectangle throws for an index outside the list, such as -1 on a reset, and that
        /// case just skips the repaint.
        /// </summary>
        void sectionBindingSource_ListChanged( object sender, ListChangedEventArgs e )
        {
            try
            {
                this.listAsupSections.Invalidate(this.listAsupSections.GetItemRectangle(e.NewIndex));
            }
            catch (ArgumentOutOfRangeException)
            {
            }
        }

        private void asupSearchForm_AsupChosen( object sender, AsupChosenEventArgs e )
        {
            ImportSelectedAsup( e.ChosenAsup );
        }

        private void asupSearchForm_ProgressReported( object sender, ProgressReportedEventArgs e )
        {
            labelStatus.Text = e.Message;
            progressBar.Minimum = e.Minimum;
            progressBar.Maximum = e.Maximum;
            progressBar.Value = e.Value;
        }

        /// <summary>
        /// Tracks the search control's selection so that Import acts on it; Import stays enabled
        /// only while a selection is available.
        /// </summary>
        private void asupSearchForm_ChoiceAvailable( object sender, SelectionAvailableEventArgs e )
        {
            buttonImport.Enabled = e.Available;
            selectedSearchAsup = e.SelectedAsup;
        }

        private void buttonImport_Click( object sender, EventArgs e )
        {
            ImportSelectedAsup(selectedSearchAsup);
        }

        /// <summary>
        /// Merges the final results without duplicating rows already merged from partial reports,
        /// clears the progress indicators and re-enables Save and Load Remaining.
        /// </summary>
        private void asupSectionLoader_LoadCompleted( object sender, LoadCompletedEventArgs e )
        {
            results.ImportOtherResultsWithoutDuplication(e.LoadResults);

            // Reset the progress indicators
            progressBar.Value = progressBar.Minimum;
            progressBar.Invalidate();
            labelStatus.Text = Resources.StatusLineBlank;
            labelStatus.Invalidate();
            buttonSave.Text = Resources.Save;
            buttonSave.Enabled = true;
            buttonLoadRemaining.Enabled = true;
        }

        private void asupSectionLoader_ProgressReported( object sender, ProgressReportedEventArgs e )
        {
            // Report that a section has been loaded, and display any new selections
            labelStatus.Text = e.Message;
            progressBar.Minimum = e.Minimum;
            progressBar.Maximum = e.Maximum;
            progressBar.Value = e.Value;
            // Each partial result is merged as it arrives, which raises ListChanged and
            // CurrentChanged so loaded sections show at once.
            if (e.PartialResults != null)
            {
                results.ImportOtherResultsWithoutDuplication(e.PartialResults);
            }
        }

        private void ImporterForm_FormClosing( object sender, FormClosingEventArgs e )
        {
            this.asupSearchForm.Enabled = false;
        }

        protected override void Dispose( bool disposing )
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Builds the controls and gives the search control two separate REST requesters for the
        /// same service, each with its own caching downloader at the default cache level. Sections
        /// reach the list through results, then sectionBindingSource with the AsupSection member.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ImporterForm));
            this.buttonImport = new System.Windows.Forms.Button();
            this.queryBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.resultsBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.results = new com.galdalor.pelnevan.synergy.AsupWrangler.AsupSearchResults();
            this.AsupContextMenu = new System.Windows.Forms.ContextMenuStrip(this.components);
            this.AsupContextMenu_Import = new System.Windows.Forms.ToolStripMenuItem();
            this.AsupContextMenu_Browse = new System.Windows.Forms.ToolStripMenuItem();
            this.progressBar = new System.Windows.Forms.ToolStripProgressBar();
            this.labelStatus = new System.Windows.Forms.ToolStripStatusLabel();
            this.statusStrip1 = new System.Windows.Forms.StatusStrip();
            this.MainTabControl = new System.Windows.Forms.TabControl();
            this.SearchTabPage = new System.Windows.Forms.TabPage();
            var importButtonPanel = new Panel();
            this.ViewTabPage = new System.Windows.Forms.TabPage();
            this.splitView = new System.Windows.Forms.SplitContainer();
            this.listAsupSections = new System.Windows.Forms.ListBox();
            this.sectionBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.textAsupSection = new System.Windows.Forms.TextBox();
            this.panelViewButtons = new System.Windows.Forms.Panel();
            this.buttonLoadRemaining = new System.Windows.Forms.Button();
            this.buttonSave = new System.Windows.Forms.Button();
            this.panelViewMetadata = new System.Windows.Forms.Panel();
            this.groupAsupMetadata = new System.Windows.Forms.GroupBox();
            this.labelDate = new System.Windows.Forms.Label();
            this.textDate = new System.Windows.Forms.TextBox();
            this.textSubject = new System.Windows.Forms.TextBox();
            this.labelSubject = new System.Windows.Forms.Label();
            this.labelSerial = new System.Windows.Forms.Label();
            this.textSerial = new System.Windows.Forms.TextBox();
            this.textHostname = new System.Windows.Forms.TextBox();
            this.labelHostname = new System.Windows.Forms.Label();
            this.asupSectionLoader = new com.galdalor.pelnevan.synergy.AsupWrangler.BackgroundAsupSectionLoader(this.components);
            this.printForm1 = new Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(this.components);
            this.asupSearchForm = new com.galdalor.pelnevan.synergy.AsupWrangler.AsupSearchControl
                {
                    SearchCoordinator = new CoordinatesOverallAsupSearchProcess
                    {
                        AsupFinder = new FindsAsupsBelongingToSystemUsingRestApi
                        {
                            RawApiRequestor = new MakesRawRequestsToTheAsupRestApi
                            {
                                AsupRestApiBaseUrl = "http://asup-api.example:4242",
                                StringDownloader = new BasicCachingStringDownloader
                                {
                                    CachePolicy = new RequestCachePolicy(RequestCacheLevel.Default)
                                }
                            }
                        },
                        SystemFinder = new FindsSystemsUsingRestApi
                        {
                            Messenger = null,
                            RawApiRequestor = new MakesRawRequestsToTheAsupRestApi
                            {
                                AsupRestApiBaseUrl = "http://asup-api.example:4242",
                                StringDownloader = new BasicCachingStringDownloader
                                {
                                    CachePolicy = new RequestCachePolicy(RequestCacheLevel.Default)
                                }
                            },
                            TellsMeWhetherToCancel = null
                        }
                    }
                };
            ((System.ComponentModel.ISupportInitialize) (this.queryBindingSource)).BeginInit();
            ((System.ComponentModel.ISupportInitialize) (this.resultsBindingSource)).BeginInit();
            ((System.ComponentModel.ISupportInitialize) (this.results)).BeginInit();
            this.AsupContextMenu.SuspendLayout();
            this.statusStrip1.SuspendLayout();
            this.MainTabControl.SuspendLayout();
            this.SearchTabPage.SuspendLayout();
            importButtonPanel.SuspendLayout();
            this.ViewTabPage.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize) (this.splitView)).BeginInit();
            this.splitView.Panel1.SuspendLayout();
            this.splitView.Panel2.SuspendLayout();
            this.splitView.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize) (this.sectionBindingSource)).BeginInit();
            this.panelViewButtons.SuspendLayout();
            this.panelViewMetadata.SuspendLayout();
            this.groupAsupMetadata.SuspendLayout();
            this.SuspendLayout();
            // 
            // buttonImport
            // 
            this.buttonImport.Anchor = ( (AnchorStyles) ( (AnchorStyles.Top | AnchorStyles.Right) ) );
            this.buttonImport.AutoSize = true;
            this.buttonImport.Enabled = false;
            this.buttonImport.Location = new System.Drawing.Point( 616, 3 );
            this.buttonImport.Name = "buttonImport";
            this.buttonImport.Size = new System.Drawing.Size( 76, 24 );
            this.buttonImport.TabIndex = 0;
            this.buttonImport.Text = "Import";
            this.buttonImport.UseVisualStyleBackColor = true;
            this.buttonImport.Click += new System.EventHandler(this.buttonImport_Click);
            // 
            // queryBindingSource
            // 
            this.queryBindingSource.DataMember = "SearchQuery";
            this.queryBindingSource.DataSource = this.results; // the same table; Mono resolves no DataMember through another BindingSource
            // 
            // resultsBindingSource
            // 
            this.resultsBindingSource.DataSource = this.results;
            this.resultsBindingSource.Position = 0;
            // 
            // results
            // 
            this.results.DataSetName = "AsupSearchResults";
            this.results.EnforceConstraints = false;
            this.results.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema;
            // 
            // AsupContextMenu
            // 
            this.AsupContextMenu.Items.AddRange( new ToolStripItem[] {
            this.AsupContextMenu_Import,
            this.AsupContextMenu_Browse} );
            this.AsupContextMenu.Name = "contextMenuStrip1";
            this.AsupContextMenu.Size = new System.Drawing.Size( 165, 48 );
            // 
            // AsupContextMenu_Import
            // 
            this.AsupContextMenu_Import.Name = "AsupContextMenu_Import";
            this.AsupContextMenu_Import.Size = new System.Drawing.Size( 164, 22 );
            this.AsupContextMenu_Import.Text = "&Import";
            this.AsupContextMenu_Import.Click += new System.EventHandler(this.AsupContextMenu_Import_Click);
            // 
            // AsupContextMenu_Browse
            // 
            this.AsupContextMenu_Browse.Name = "AsupContextMenu_Browse";
            this.AsupContextMenu_Browse.Size = new System.Drawing.Size( 164, 22 );
            this.AsupContextMenu_Browse.Text = "Open in &Browser";
            this.AsupContextMenu_Browse.Click += new System.EventHandler(this.AsupContextMenu_Browse_Click);
            // 
            // progressBar
            // 
            this.progressBar.Name = "progressBar";
            this.progressBar.Size = new System.Drawing.Size( 100, 16 );
            // 
            // labelStatus
            // 
            this.labelStatus.BackColor = System.Drawing.SystemColors.Control;
            this.labelStatus.Name = "labelStatus";
            this.labelStatus.Size = new System.Drawing.Size(244, 17);
            this.labelStatus.Text = "Search by hostname, serial number, or system ID";
            // 
            // statusStrip1
            // 
            this.statusStrip1.Items.AddRange( new ToolStripItem[] {
            this.progressBar,
            this.labelStatus} );
            this.statusStrip1.Location = new System.Drawing.Point( 0, 337 );
            this.statusStrip1.Name = "statusStrip1";
            this.statusStrip1.Size = new System.Drawing.Size( 710, 22 );
            this.statusStrip1.TabIndex = 4;
            this.statusStrip1.Text = "statusStrip1";
            // 
            // MainTabControl
            // 
            this.MainTabControl.Controls.Add(this.SearchTabPage);
            this.MainTabControl.Controls.Add(this.ViewTabPage);
            this.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.MainTabControl.Location = new System.Drawing.Point( 0, 0 );
            this.MainTabControl.Name = "MainTabControl";
            this.MainTabControl.SelectedIndex = 0;
            this.MainTabControl.Size = new System.Drawing.Size( 710, 337 );
            this.MainTabControl.TabIndex = 5;
            // 
            // SearchTabPage
            // 
            this.SearchTabPage.Controls.Add(importButtonPanel);
            this.SearchTabPage.Controls.Add(this.asupSearchForm);
            this.SearchTabPage.Location = new System.Drawing.Point( 4, 22 );
            this.SearchTabPage.Name = "SearchTabPage";
            this.SearchTabPage.Padding = new System.Windows.Forms.Padding( 3 );
            this.SearchTabPage.Size = new System.Drawing.Size( 702, 311 );
            this.SearchTabPage.TabIndex = 0;
            this.SearchTabPage.Text = "Search";
            this.SearchTabPage.UseVisualStyleBackColor = true;
            // 
            // importButtonPanel
            // 
            importButtonPanel.AutoSizeMode = AutoSizeMode.GrowAndShrink;
            importButtonPanel.Controls.Add(this.buttonImport);
            importButtonPanel.Dock = System.Windows.Forms.DockStyle.Bottom;
            importButtonPanel.Location = new System.Drawing.Point( 3, 278 );
            importButtonPanel.Name = "importButtonPanel";
            importButtonPanel.Size = new System.Drawing.Size( 696, 30 );
            importButtonPanel.TabIndex = 8;
            // 
            // asupSearchForm
            // 
            this.asupSearchForm.Dock = System.Windows.Forms.DockStyle.Fill;
            this.asupSearchForm.Location = new System.Drawing.Point( 3, 3 );
            this.asupSearchForm.Name = "asupSearchForm";
            this.asupSearchForm.Size = new System.Drawing.Size( 696, 305 );
            this.asupSearchForm.TabIndex = 0;
            this.asupSearchForm.AsupChosen += this.asupSearchForm_AsupChosen;
            this.asupSearchForm.ProgressReported += this.asupSearchForm_ProgressReported;
            this.asupSearchForm.SelectionAvailable += this.asupSearchForm_ChoiceAvailable;
            // 
            // ViewTabPage
            // 
            this.ViewTabPage.Controls.Add(this.splitView);
            this.ViewTabPage.Controls.Add(this.panelViewButtons);
            this.ViewTabPage.Controls.Add(this.panelViewMetadata);
            this.ViewTabPage.Location = new System.Drawing.Point( 4, 22 );
            this.ViewTabPage.Name = "ViewTabPage";
            this.ViewTabPage.Padding = new System.Windows.Forms.Padding( 3 );
            this.ViewTabPage.Size = new System.Drawing.Size( 702, 311 );
            this.ViewTabPage.TabIndex = 1;
            this.ViewTabPage.Text = "View";
            this.ViewTabPage.UseVisualStyleBackColor = true;
            // 
            // splitView
            // 
            this.splitView.Dock = System.Windows.Forms.DockStyle.Fill;
            this.splitView.Location = new System.Drawing.Point( 3, 77 );
            this.splitView.Name = "splitView";
            // 
            // splitView.Panel1
            // 
            this.splitView.Panel1.Controls.Add(this.listAsupSections);
            // 
            // splitView.Panel2
            // 
            this.splitView.Panel2.Controls.Add(this.textAsupSection);
            this.splitView.Size = new System.Drawing.Size( 696, 198 );
            this.splitView.SplitterDistance = 231;
            this.splitView.TabIndex = 2;
            // 
            // listAsupSections
            // 
            this.listAsupSections.DataSource = this.sectionBindingSource;
            this.listAsupSections.DisplayMember = "AsupSection";
            this.listAsupSections.Dock = System.Windows.Forms.DockStyle.Fill;
            this.listAsupSections.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed;
            this.listAsupSections.Font = new System.Drawing.Font("Lucida Console", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ( (byte) ( 0 ) ));
            this.listAsupSections.FormattingEnabled = true;
            this.listAsupSections.Location = new System.Drawing.Point( 0, 0 );
            this.listAsupSections.Name = "listAsupSections";
            this.listAsupSections.Size = new System.Drawing.Size( 231, 186 );
            this.listAsupSections.TabIndex = 0;
            this.listAsupSections.DrawItem += this.listAsupSections_DrawItem;
            // 
            // sectionBindingSource
            // 
            this.sectionBindingSource.DataMember = "AsupSection";
            this.sectionBindingSource.DataSource = this.results; // the same table; Mono resolves no DataMember through another BindingSource
            this.sectionBindingSource.CurrentChanged += this.sectionBindingSource_CurrentChanged;
            this.sectionBindingSource.ListChanged += this.sectionBindingSource_ListChanged;
            // 
            // textAsupSection
            // 
            this.textAsupSection.Dock = System.Windows.Forms.DockStyle.Fill;
            this.textAsupSection.Enabled = false;
            this.textAsupSection.Font = new System.Drawing.Font("Lucida Console", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ( (byte) ( 0 ) ));
            this.textAsupSection.Location = new System.Drawing.Point( 0, 0 );
            this.textAsupSection.MaxLength = 327670;
            this.textAsupSection.Multiline = true;
            this.textAsupSection.Name = "textAsupSection";
            this.textAsupSection.ScrollBars = System.Windows.Forms.ScrollBars.Both;
            this.textAsupSection.ShortcutsEnabled = false;
            this.textAsupSection.Size = new System.Drawing.Size( 461, 198 );            
            this.textAsupSection.TabIndex = 0;
            this.textAsupSection.Text = "THIS PAGE INTENTIONALLY LEFT BLANK";
            this.textAsupSection.WordWrap = false;
            // 
            // panelViewButtons
            // 
            this.panelViewButtons.AutoSize = true;
            this.panelViewButtons.Controls.Add(this.buttonLoadRemaining);
            this.panelViewButtons.Controls.Add(this.buttonSave);
            this.panelViewButtons.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.panelViewButtons.Location = new System.Drawing.Point( 3, 275 );
            this.panelViewButtons.Name = "panelViewButtons";
            this.panelViewButtons.Size = new System.Drawing.Size( 696, 33 );
            this.panelViewButtons.TabIndex = 1;
            // 
            // buttonLoadRemaining
            // 
            this.buttonLoadRemaining.Anchor = ( (AnchorStyles) ( AnchorStyles.Left ) );
            this.buttonLoadRemaining.AutoSize = true;
            this.buttonLoadRemaining.Enabled = false;
            this.buttonLoadRemaining.Location = new System.Drawing.Point( 5, 6 );
            this.buttonLoadRemaining.Name = "buttonLoadRemaining";
            this.buttonLoadRemaining.Size = new System.Drawing.Size( 94, 24 );
            this.buttonLoadRemaining.TabIndex = 1;
            this.buttonLoadRemaining.Text = "Load Remaining";
            this.buttonLoadRemaining.UseVisualStyleBackColor = true;
            this.buttonLoadRemaining.Click += new System.EventHandler(this.buttonLoadRemaining_Click);
            // 
            // buttonSave
            // 
            this.buttonSave.Anchor = ( (AnchorStyles) ( AnchorStyles.Right ) );
            this.buttonSave.AutoSize = true;
            this.buttonSave.Location = new System.Drawing.Point( 616, 6 );
            this.buttonSave.Name = "buttonSave";
            this.buttonSave.Size = new System.Drawing.Size( 75, 24 );
            this.buttonSave.TabIndex = 0;
            this.buttonSave.Text = "Save";
            this.buttonSave.UseVisualStyleBackColor = true;
            this.buttonSave.Click += new System.EventHandler(this.buttonSave_Click);
            // 
            // panelViewMetadata
            // 
            this.panelViewMetadata.AutoSize = true;
            this.panelViewMetadata.Controls.Add(this.groupAsupMetadata);
            this.panelViewMetadata.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelViewMetadata.Location = new System.Drawing.Point( 3, 3 );
            this.panelViewMetadata.Name = "panelViewMetadata";
            this.panelViewMetadata.Size = new System.Drawing.Size( 696, 74 );
            this.panelViewMetadata.TabIndex = 0;
            // 
            // groupAsupMetadata
            // 
            this.groupAsupMetadata.Controls.Add(this.labelDate);
            this.groupAsupMetadata.Controls.Add(this.textDate);
            this.groupAsupMetadata.Controls.Add(this.textSubject);
            this.groupAsupMetadata.Controls.Add(this.labelSubject);
            this.groupAsupMetadata.Controls.Add(this.labelSerial);
            this.groupAsupMetadata.Controls.Add(this.textSerial);
            this.groupAsupMetadata.Controls.Add(this.textHostname);
            this.groupAsupMetadata.Controls.Add(this.labelHostname);
            this.groupAsupMetadata.Dock = System.Windows.Forms.DockStyle.Top;
            this.groupAsupMetadata.Location = new System.Drawing.Point( 0, 0 );
            this.groupAsupMetadata.Name = "groupAsupMetadata";
            this.groupAsupMetadata.Size = new System.Drawing.Size( 696, 74 );
            this.groupAsupMetadata.TabIndex = 0;
            this.groupAsupMetadata.TabStop = false;
            this.groupAsupMetadata.Text = "Asup Metadata";
            // 
            // labelDate
            // 
            this.labelDate.Anchor = ( (AnchorStyles) ( (AnchorStyles.Top | AnchorStyles.Right) ) );
            this.labelDate.AutoSize = true;
            this.labelDate.Location = new System.Drawing.Point( 541, 44 );
            this.labelDate.Name = "labelDate";
            this.labelDate.Size = new System.Drawing.Size( 29, 14 );
            this.labelDate.TabIndex = 8;
            this.labelDate.Text = "Date";
            // 
            // textDate
            // 
            this.textDate.Anchor = ( (AnchorStyles) ( (AnchorStyles.Top | AnchorStyles.Right) ) );
            this.textDate.Location = new System.Drawing.Point( 590, 41 );
            this.textDate.Name = "textDate";
            this.textDate.ReadOnly = true;
            this.textDate.Size = new System.Drawing.Size( 100, 19 );
            this.textDate.TabIndex = 7;
            // 
            // textSubject
            // 
            this.textSubject.Anchor = ( (AnchorStyles) ( (AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right) ) );
            this.textSubject.Location = new System.Drawing.Point( 68, 41 );
            this.textSubject.Name = "textSubject";
            this.textSubject.ReadOnly = true;
            this.textSubject.Size = new System.Drawing.Size( 467, 19 );
            this.textSubject.TabIndex = 6;
            // 
            // labelSubject
            // 
            this.labelSubject.AutoSize = true;
            this.labelSubject.Location = new System.Drawing.Point( 7, 44 );
            this.labelSubject.Name = "labelSubject";
            this.labelSubject.Size = new System.Drawing.Size( 43, 14 );
            this.labelSubject.TabIndex = 5;
            this.labelSubject.Text = "Subject";
            // 
            // labelSerial
            // 
            this.labelSerial.Anchor = ( (AnchorStyles) ( (AnchorStyles.Top | AnchorStyles.Right) ) );
            this.labelSerial.AutoSize = true;
            this.labelSerial.Location = new System.Drawing.Point( 541, 19 );
            this.labelSerial.Name = "labelSerial";
            this.labelSerial.Size = new System.Drawing.Size( 43, 14 );
            this.labelSerial.TabIndex = 4;
            this.labelSerial.Text = "Serial #";
            // 
            // textSerial
            // 
            this.textSerial.Anchor = ( (AnchorStyles) ( (AnchorStyles.Top | AnchorStyles.Right) ) );
            this.textSerial.Location = new System.Drawing.Point( 590, 16 );
            this.textSerial.Name = "textSerial";
            this.textSerial.ReadOnly = true;
            this.textSerial.Size = new System.Drawing.Size( 100, 19 );
            this.textSerial.TabIndex = 3;
            // 
            // textHostname
            // 
            this.textHostname.Anchor = ( (AnchorStyles) ( (AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right) ) );
            this.textHostname.Location = new System.Drawing.Point( 68, 16 );
            this.textHostname.Name = "textHostname";
            this.textHostname.ReadOnly = true;
            this.textHostname.Size = new System.Drawing.Size( 467, 19 );
            this.textHostname.TabIndex = 2;
            // 
            // labelHostname
            // 
            this.labelHostname.AutoSize = true;
            this.labelHostname.Location = new System.Drawing.Point( 7, 19 );
            this.labelHostname.Name = "labelHostname";
            this.labelHostname.Size = new System.Drawing.Size( 55, 14 );
            this.labelHostname.TabIndex = 1;
            this.labelHostname.Text = "Hostname";
            // 
            // asupSectionLoader
            // 
            this.asupSectionLoader.StringDownloader = new BasicCachingStringDownloader
                {
                    CachePolicy = new RequestCachePolicy( RequestCacheLevel.Default )
                };
            this.asupSectionLoader.LoadCompleted += this.asupSectionLoader_LoadCompleted;
            this.asupSectionLoader.ProgressReported += this.asupSectionLoader_ProgressReported;
            // 
            // printForm1
            // 
            this.printForm1.DocumentName = "document";
            this.printForm1.Form = this;
            this.printForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter;
            this.printForm1.PrinterSettings = ( (System.Drawing.Printing.PrinterSettings) ( resources.GetObject( "printForm1.PrinterSettings" ) ) );
            this.printForm1.PrintFileName = null;
            // 
            // ImporterForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF( 6F, 13F );
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.SystemColors.Window;
            this.ClientSize = new System.Drawing.Size( 710, 359 );
            this.Controls.Add(this.MainTabControl);
            this.Controls.Add(this.statusStrip1);
            this.Name = "ImporterForm";
            this.TabText = "frmImporter";
            this.Text = "frmImporter";
            this.Load += new System.EventHandler(this.ImporterForm_Load);
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.ImporterForm_FormClosing);
            importButtonPanel.ResumeLayout(false);
            importButtonPanel.PerformLayout();
            ((System.ComponentModel.ISupportInitialize) (this.queryBindingSource)).EndInit();
            ((System.ComponentModel.ISupportInitialize) (this.resultsBindingSource)).EndInit();
            ((System.ComponentModel.ISupportInitialize) (this.results)).EndInit();
            this.AsupContextMenu.ResumeLayout(false);
            this.statusStrip1.ResumeLayout(false);
            this.statusStrip1.PerformLayout();
            this.MainTabControl.ResumeLayout(false);
            this.SearchTabPage.ResumeLayout(false);
            this.ViewTabPage.ResumeLayout(false);
            this.ViewTabPage.PerformLayout();
            this.splitView.Panel1.ResumeLayout(false);
            this.splitView.Panel2.ResumeLayout(false);
            this.splitView.Panel2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize) (this.splitView)).EndInit();
            this.splitView.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize) (this.sectionBindingSource)).EndInit();
            this.panelViewButtons.ResumeLayout(false);
            this.panelViewButtons.PerformLayout();
            this.panelViewMetadata.ResumeLayout(false);
            this.groupAsupMetadata.ResumeLayout(false);
            this.groupAsupMetadata.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.ComponentModel.IContainer components;
        /// <summary>
        /// The form's own data set. Each import clears it, and every binding source reads from it.
        /// </summary>
        private AsupSearchResults results;
        private BindingSource queryBindingSource;
        private ContextMenuStrip AsupContextMenu;
        private ToolStripMenuItem AsupContextMenu_Import;
        private ToolStripMenuItem AsupContextMenu_Browse;
        private ToolStripProgressBar progressBar;
        private ToolStripStatusLabel labelStatus;
        private StatusStrip statusStrip1;
        private TabControl MainTabControl;
        private TabPage SearchTabPage;
        private TabPage ViewTabPage;
        private Panel panelViewMetadata;
        private ListBox listAsupSections;
        private TextBox textAsupSection;
        private SplitContainer splitView;
        private Panel panelViewButtons;
        private BindingSource resultsBindingSource;
        private Button buttonSave;
        GroupBox groupAsupMetadata;
        Label labelHostname;
        Label labelSerial;
        TextBox textHostname;
        private TextBox textSerial;
        private TextBox textDate;
        private TextBox textSubject;
        private Label labelSubject;
        private Label labelDate;
        private BindingSource sectionBindingSource;
        private Button buttonLoadRemaining;
        private AsupSearchControl asupSearchForm;
        private Button buttonImport;
        /// <summary>
        /// Raises ProgressReported with partial results and LoadCompleted at the end; Cancel stops
        /// a running load.
        /// </summary>
        private BackgroundAsupSectionLoader asupSectionLoader;
        private Microsoft.VisualBasic.PowerPacks.Printing.PrintForm printForm1;

    }
}
