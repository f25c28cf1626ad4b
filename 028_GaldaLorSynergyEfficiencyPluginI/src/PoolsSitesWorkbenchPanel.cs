/*
 * Shows one year of engine results as two alternative trees and puts a detail control in the
 * right-hand panel when a node is selected. Assigning EfficiencyEngine subscribes to its
 * PropertyChanged event and pulls results. Assigning CurrentResults rebuilds both trees, so every
 * results change redraws both views even though only one is visible. The site tree nests site,
 * pool and media nodes, and the use-case tree groups the same media entries under their use case.
 * Each node's Tag holds the object it shows, and the AfterSelect handlers pick the detail control
 * from that Tag's type.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using Syncfusion.Windows.Forms.Tools.MultiColumnTreeView;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    public class PoolsSitesWorkbenchPanel : UserControl
    {
        /// <summary>
        /// Backing field for EfficiencyEngine. Dispose reads it to remove the PropertyChanged
        /// handler, so it must hold the engine that was subscribed to.
        /// </summary>
        private EfficiencyEngine efficiencyEngine;

        /// <summary>
        /// These attributes hide the property from the designer's property grid and keep the
        /// designer from writing it into InitializeComponent, so the engine is only ever set from
        /// code at run time.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public EfficiencyEngine EfficiencyEngine
        {
            get { return efficiencyEngine; }
            set 
            {
                if (efficiencyEngine != null)
                    efficiencyEngine.PropertyChanged -= new PropertyChangedEventHandler(EfficiencyEngine_PropertyChanged);
                efficiencyEngine = value;
                // The handler is added before the first results pull, so a Results change raised
                // later on this engine reaches GetNewResults.
                efficiencyEngine.PropertyChanged += new PropertyChangedEventHandler(EfficiencyEngine_PropertyChanged);
                // Pulls results right away, which through the CurrentResults setter also builds
                // both trees.
                GetNewResults();
            }
        }

        /// <summary>
        /// Backing field for the results both trees are built from. It is enumerated as Sites, then
        /// StoragePools, then DerivedMediaRequirements.
        /// </summary>
        private ResultsForYearForVendor currentResults;

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public ResultsForYearForVendor CurrentResults
        {
            get { return currentResults; }
            set 
            {
                // The field is stored before RefreshPanels runs, because both tree loaders read
                // CurrentResults rather than a parameter.
                currentResults = value;
                RefreshPanels();
            }
        }

        //-------------------------------------------------------------------------
        public PoolsSitesWorkbenchPanel()
        {
            InitializeComponent();
            InitializeViewSelection();
        }

        /// <summary>
        /// Rebuilds both trees from CurrentResults, clearing each tree first, so calling it twice
        /// does not duplicate nodes.
        /// </summary>
        public void RefreshPanels()
        {
            LoadPoolsByUseCaseTreeNodes();
            LoadPoolsBySiteTreeNodes();
        }

        private void GetNewResults()
        {
            // Argument 0 selects the first year of results, and assigning through the property
            // (not the field) is what triggers RefreshPanels.
            CurrentResults = EfficiencyEngine.GetResultsForYearForGaldaLor(0);
        }

        private void EfficiencyEngine_PropertyChanged(object sender, PropertyChangedEventArgs e)
        {
            // The name is compared as an exact, case-sensitive string, so only a change announced
            // as "Results" reloads. Every other engine property change is ignored.
            if (e.PropertyName == "Results")
            {
                GetNewResults();
            }
        }

        // ------------------------------------------------------------
        //  load by workload tree nodes
        // ------------------------------------------------------------
        #region
        private void LoadPoolsByUseCaseTreeNodes()
        {
            ((System.ComponentModel.ISupportInitialize)treePoolsByUseCase).BeginInit();
            // Clearing inside the BeginInit/EndInit pair lets the tree batch the removal and the
            // rebuild into one refresh.
            treePoolsByUseCase.Nodes.Clear();

            List<TreeNodeAdv> treeNodes = new List<TreeNodeAdv>();

            // Groups every media entry across all sites and pools by its use case. Keys are
            // compared with the use case's own equality, so a use case found in two sites gives
            // one group with entries from both.
            Dictionary<IUseCase, List<CompositeMedia>> allMedias = new Dictionary<IUseCase, List<CompositeMedia>>();
            List<CompositeMedia> medias;
            CompositeMedia compMedia;
            IUseCase useCase;
            foreach (Site site in this.CurrentResults.Sites)
            {
                foreach (StoragePool pool in site.StoragePools)
                {
                    foreach (DerivedMediaRequirement media in pool.DerivedMediaRequirements)
                    {
                        // Site and pool are kept with the media, so a leaf under a use case can
                        // still show its pool name and lead back to the media.
                        compMedia = new CompositeMedia(site, pool, media);
                        useCase = compMedia.Media.AtomicWorkload.UseCase;
                        if (allMedias.ContainsKey(useCase))
                            medias = allMedias[useCase];
                        else
                            medias = new List<CompositeMedia>();
                        medias.Add(compMedia);

                        // Writing the list back matters only when it was just created. For an
                        // existing key it stores the same list again.
                        allMedias[useCase] = medias;
                    }
                }
            }

            TreeNodeAdv treeNode, treeNode2;
            TreeNodeAdv useCaseRootNode = CreateUseCasesRootNode();
            treeNodes.Add(useCaseRootNode);
            // Groups become nodes in the dictionary's enumeration order. Within a group, leaves
            // keep the site, pool, media order of the loops above. Example: use case U found in
            // site A pool P1 and site B pool P2 gives root, then U, then leaves P1 and P2.
            foreach (IUseCase wlq in allMedias.Keys)
            {
                treeNode = CreateUseCaseNode(wlq);
                useCaseRootNode.Nodes.Add(treeNode);
                medias = allMedias[wlq];
                foreach (CompositeMedia cm in medias)
                {
                    treeNode2 = CreateMediaPoolNode(cm);
                    treeNode.Nodes.Add(treeNode2);
                }
            }
            // The list always holds just the single root node. Adding it once after building keeps
            // the tree from redrawing for each child.
            treePoolsByUseCase.Nodes.AddRange(treeNodes.ToArray());

            // Expanded after the nodes are attached, so the first paint shows every level open.
            treePoolsByUseCase.ExpandAll();

            ((System.ComponentModel.ISupportInitialize)treePoolsByUseCase).EndInit();
        }
        #endregion

        // ------------------------------------------------------------
        //  load by site tree nodes
        // ------------------------------------------------------------
        #region
        private void LoadPoolsBySiteTreeNodes()
        {
            // Unlike the use-case tree, no grouping is needed: the node nesting follows the Sites,
            // StoragePools, DerivedMediaRequirements nesting one to one.
            treePoolsBySite.Nodes.Clear();

            List<TreeNodeAdv> treeNodes = new List<TreeNodeAdv>();

            ((System.ComponentModel.ISupportInitialize)treePoolsBySite).BeginInit();

            TreeNodeAdv rootNode = CreateSiteRootNode();
            treeNodes.Add(rootNode);

            TreeNodeAdv siteNode, poolNode, mediaNode;
            CompositeMedia compMedia;
            foreach (Site site in this.CurrentResults.Sites)
            {
                siteNode = CreateSiteNode(site);
                rootNode.Nodes.Add(siteNode);
                foreach (StoragePool pool in site.StoragePools)
                {
                    poolNode = CreatePoolNode(pool);
                    siteNode.Nodes.Add(poolNode);
                    foreach (DerivedMediaRequirement media in pool.DerivedMediaRequirements)
                    {
                        // A CompositeMedia is built for each leaf even here, so both trees give
                        // their leaves the same Tag type and share the same selection handling.
                        compMedia = new CompositeMedia(site, pool, media);
                        mediaNode = CreateMediaNode(compMedia);
                        poolNode.Nodes.Add(mediaNode);
                    }
                }
            }

            // Root first, then sites and pools in result order, each holding its media leaves.
            treePoolsBySite.Nodes.AddRange(treeNodes.ToArray());
            treePoolsBySite.ExpandAll();

            ((System.ComponentModel.ISupportInitialize)treePoolsBySite).EndInit();
        }

        // --------------------------------------
        private TreeNodeAdv CreateSiteRootNode()
        {
            // Column 1 of the tree shows the name, and column 2 shows a size, which root, site and
            // use-case nodes leave blank.
            TreeNodeAdvSubItem subItem, subItem2;
            TreeNodeAdv treeNode;

            // subitem 1
            subItem = new TreeNodeAdvSubItem();
            subItem.Text = "Sites";

            // subitem 2
            subItem2 = new TreeNodeAdvSubItem();
            try
            {
                subItem2.Text = string.Empty;
            }
            catch (Exception) { subItem2.Text = string.Empty; }

            // parence node
            treeNode = new TreeNodeAdv(new TreeNodeAdvSubItem[] { subItem, subItem2 });
            treeNode.Text = "Sites";
            // A null Tag is what TreePoolsBySite_AfterSelect reads as the root, and it shows the
            // whole-solution panel.
            treeNode.Tag = null;
            // Image indices follow the imageList1 order: 0 for roots, 1 for sites, 2 for pools, 3
            // for use cases and media.
            treeNode.LeftImageIndices = new int[] { 0 };

            return treeNode;
        }

        /// <summary>
        /// Same shape as CreateSiteRootNode. Its null Tag makes TreePoolsByUseCase_AfterSelect fall
        /// through to the description panel.
        /// </summary>
        private TreeNodeAdv CreateUseCasesRootNode()
        {
            TreeNodeAdvSubItem subItem, subItem2;
            TreeNodeAdv treeNode;

            // subitem 1
            subItem = new TreeNodeAdvSubItem();
            subItem.Text = "Use Cases";

            // subitem 2
            subItem2 = new TreeNodeAdvSubItem();
            try
            {
                subItem2.Text = string.Empty;
            }
            catch (Exception) { subItem2.Text = string.Empty; }

            // parence node
            treeNode = new TreeNodeAdv(new TreeNodeAdvSubItem[] { subItem, subItem2 });
            treeNode.Text = "Use Cases";
            treeNode.Tag = null;
            treeNode.LeftImageIndices = new int[] { 0 };

            return treeNode;
        }

        private TreeNodeAdv CreateSiteNode(Site site)
        {
            TreeNodeAdvSubItem subItem, subItem2;

            // subitem 1
            subItem = new TreeNodeAdvSubItem();
            subItem.Text = site.Name;

            // subitem 2
            subItem2 = new TreeNodeAdvSubItem();
            try
            {
                subItem2.Text = string.Empty;
            }
            catch (Exception) { subItem2.Text = string.Empty; }

            // parence node
            TreeNodeAdv treeNode = new TreeNodeAdv(new TreeNodeAdvSubItem[] { subItem, subItem2 });
            treeNode.Text = site.Name;
            // The Site object is kept as the Tag so the site tree's AfterSelect can dispatch on
            // its type.
            treeNode.Tag = site;
            treeNode.LeftImageIndices = new int[] { 1 };

            return treeNode;
        }

        private TreeNodeAdv CreateUseCaseNode(IUseCase useCase)
        {
            TreeNodeAdvSubItem subItem, subItem2;

            // subitem 1
            subItem = new TreeNodeAdvSubItem();
            subItem.Text = useCase.Name;

            // subitem 2
            subItem2 = new TreeNodeAdvSubItem();
            try
            {
                subItem2.Text = string.Empty;
            }
            catch (Exception) { subItem2.Text = string.Empty; }

            // parence node
            TreeNodeAdv treeNode = new TreeNodeAdv(new TreeNodeAdvSubItem[] { subItem, subItem2 });
            treeNode.Text = useCase.Name;
            // A use-case Tag is not a CompositeMedia, so selecting this node shows the description
            // panel.
            treeNode.Tag = useCase;
            treeNode.LeftImageIndices = new int[] { 3 };

            return treeNode;
        }

        private TreeNodeAdv CreatePoolNode(StoragePool pool)
        {
            TreeNodeAdvSubItem subItem, subItem2;

            // subitem 1
            subItem = new TreeNodeAdvSubItem();
            subItem.Text = pool.Name;

            // subitem 2
            subItem2 = new TreeNodeAdvSubItem();
            // Far alignment right-aligns the size text in its column so the decimal places line up
            // down the tree.
            subItem2.Alignment = System.Drawing.StringAlignment.Far;
            try
            {
                // Pool total in GiB divided by 1024 gives TiB, formatted with group separators and
                // one decimal. Example: 2560 GiB becomes 2.5 and shows "2.5 TiB"; 1,536,000 GiB
                // becomes "1,500.0 TiB". The literal " TiB" is copied into the text by the custom
                // format.
                subItem2.Text = string.Format("{0:#,##0.0 TiB}", (pool.CalculateTotalMediaRequirement_GiB() / 1024M));
            }
            catch (Exception) { subItem2.Text = string.Empty; }

            // parence node
            TreeNodeAdv treeNode = new TreeNodeAdv(new TreeNodeAdvSubItem[] { subItem, subItem2});
            treeNode.Text = pool.Name;
            treeNode.Tag = pool;
            treeNode.LeftImageIndices = new int[] { 2 };

            return treeNode;
        }

        private TreeNodeAdv CreateMediaNode(CompositeMedia compMedia)
        {
            TreeNodeAdvSubItem subItem, subItem2, subItem3;

            // subitem 1
            subItem = new TreeNodeAdvSubItem();
            // Under a pool, the leaf is labelled by its use case, title-cased in the current
            // culture. Example: "backup archive" shows as "Backup Archive", while all-capital
            // words are left unchanged.
            subItem.Text = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(compMedia.Media.AtomicWorkload.UseCase.Name);

            // subitem 2
            subItem2 = new TreeNodeAdvSubItem();
            subItem2.Alignment = System.Drawing.StringAlignment.Far;
            try
            {
                // Shows this one media entry's size, not the pool total. Size_GiB is cast to
                // decimal so the division by 1024 keeps its fraction.
                subItem2.Text = string.Format("{0:#,##0.0 TiB}", ((decimal)compMedia.Media.Size_GiB / 1024M)); ;
            }
            catch (Exception) { subItem2.Text = string.Empty; }

            // subtiem 3
            subItem3 = new TreeNodeAdvSubItem();

            // parent node
            TreeNodeAdv treeNode = new TreeNodeAdv(new TreeNodeAdvSubItem[] { subItem, subItem2, subItem3 });
            treeNode.Text = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(compMedia.Media.AtomicWorkload.UseCase.Name);
            // The Tag holds the CompositeMedia; AfterSelect reads its Media to build the growth
            // chart.
            treeNode.Tag = compMedia;
            treeNode.LeftImageIndices = new int[] { 3 };

            return treeNode;
        }

        /// <summary>
        /// Leaf for the use-case tree: the parent node already names the use case, so this leaf is
        /// labelled with the pool name instead, with the same per-media size as CreateMediaNode.
        /// </summary>
        private TreeNodeAdv CreateMediaPoolNode(CompositeMedia compMedia)
        {
            TreeNodeAdvSubItem subItem, subItem2, subItem3;

            // subitem 1
            subItem = new TreeNodeAdvSubItem();
            subItem.Text = compMedia.Pool.Name;

            // subitem 2
            subItem2 = new TreeNodeAdvSubItem();
            subItem2.Alignment = System.Drawing.StringAlignment.Far;
            try
            {
                subItem2.Text = string.Format("{0:#,##0.0 TiB}", ((decimal)compMedia.Media.Size_GiB / 1024M)); ;
            }
            catch (Exception) { subItem2.Text = string.Empty; }

            // subtiem 3
            subItem3 = new TreeNodeAdvSubItem();

            // parent node
            TreeNodeAdv treeNode = new TreeNodeAdv(new TreeNodeAdvSubItem[] { subItem, subItem2, subItem3 });
            treeNode.Text = compMedia.Pool.Name;
            treeNode.Tag = compMedia;
            treeNode.LeftImageIndices = new int[] { 2 };

            return treeNode;
        }
        #endregion

        /// <summary>
        /// Runs from the constructor after InitializeComponent. The designer leaves radioSite
        /// checked, so the site view is shown first. If neither button is checked, setting
        /// radioSite.Checked raises its CheckedChanged event, which shows the site view.
        /// </summary>
        private void InitializeViewSelection()
        {
            if (radioSite.Checked)
                ShowPoolsBySite();
            else if (radioUseCase.Checked)
                ShowPoolsByUseCase();
            else
                radioSite.Checked = true;
        }

        private void ShowPoolsBySite()
        {
            this.treePoolsByUseCase.Visible = false;
            // The two trees share panel2 and are swapped by Visible. Each is docked to Fill when
            // shown, so the visible tree takes the whole area.
            this.treePoolsBySite.Dock = DockStyle.Fill;
            // Clears the old selection so the tree and the right-hand panel both start from the
            // description panel set below.
            this.treePoolsBySite.SelectedNode = null;
            this.treePoolsBySite.Visible = true;
            ShowDescriptionPanel();
        }

        private void ShowPoolsByUseCase()
        {
            this.treePoolsBySite.Visible = false;
            this.treePoolsByUseCase.Dock = DockStyle.Fill;
            this.treePoolsByUseCase.SelectedNode = null;
            this.treePoolsByUseCase.Visible = true;
            ShowDescriptionPanel();
        }

        /// <summary>
        /// A new PoolDescriptionPanel is built on each call.
        /// </summary>
        private void ShowDescriptionPanel()
        {
            ShowSummaryControl(new PoolDescriptionPanel());
        }

        private void ShowSummaryControl(Site site)
        {
            ShowSummaryControl(GetSummaryControlForSite(site));
        }

        private void ShowSummaryControl(StoragePool pool)
        {
            ShowSummaryControl(GetSummaryControlForStoragePool(pool));
        }

        private void ShowSummaryControl(DerivedMediaRequirement media)
        {
            ShowSummaryControl(GetSummaryControlForMedia(media));
        }

        private void ShowSummaryControlForEverything()
        {
            ShowSummaryControl(GetSummaryControlForEverything());
        }

        /// <summary>
        /// A null control is ignored, so the right-hand panel keeps whatever it showed before.
        /// SuspendLayout and ResumeLayout batch the clear, add and dock into one layout pass.
        /// </summary>
        private void ShowSummaryControl(Control control)
        {
            if (control != null)
            {
                this.panel3.SuspendLayout();
                Control[] oldControls = new Control[this.panel3.Controls.Count];
                this.panel3.Controls.CopyTo(oldControls, 0);
                this.panel3.Controls.Clear();
                this.panel3.Controls.Add(control);
                // Docked after being added, so it fills panel3 once ResumeLayout runs.
                control.Dock = DockStyle.Fill;
                this.panel3.ResumeLayout();
                foreach (Control oldControl in oldControls)
                    oldControl.Dispose();
            }
        }

        private GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Graphs.UserControlConsumingEfficiencyEngine GetSummaryControlForSite(Site site)
        {
            if (site != null)
            {
                return null;
            }
            return null;
        }

        private GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Graphs.UserControlConsumingEfficiencyEngine GetSummaryControlForStoragePool(StoragePool pool)
        {
            if (pool != null)
            {
                return null;
            }
            return null;
        }

        /// <summary>
        /// Builds a four-year growth series for the media's site basis and use case and hosts it in
        /// a chart control that gets this panel's engine. Both trees' media leaves come here.
        /// </summary>
        private GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Graphs.UserControlConsumingEfficiencyEngine GetSummaryControlForMedia(DerivedMediaRequirement media)
        {
            if (media != null)
            {
                var fourYear = new FourYearUseCaseGrowthForSiteBasis()
                {
                    SiteBasis = media.SiteBasis,
                    UseCase = media.AtomicWorkload.UseCase,
                };
                return new GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Graphs.Controls.SeriesFactoryChartControl(fourYear)
                {
                    EfficiencyEngine = this.EfficiencyEngine,
                };
            }
            return null;
        }

        /// <summary>
        /// The whole-solution panel gets the same engine this panel holds, so it must be built
        /// after EfficiencyEngine has been set if it is to show results.
        /// </summary>
        private Control GetSummaryControlForEverything()
        {
            return new GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Pools_and_Sites.Controls.SolutionDisplayPanel()
            {
                EfficiencyEngine = EfficiencyEngine
            };
        }

        //-------------------------------------------------------------------------
        private void RadioSite_CheckedChanged(object sender, EventArgs e)
        {
            // Shows the site tree and resets the right-hand panel to the description.
            ShowPoolsBySite();
        }

        private void RadioUseCase_CheckedChanged(object sender, EventArgs e)
        {
            ShowPoolsByUseCase();
        }

        // ------------------------------------------------------------
        private void TreePoolsByUseCase_MouseClick(object sender, MouseEventArgs e)
        {
        }

        private void TreePoolsBySite_MouseClick(object sender, MouseEventArgs e)
        {
        }

        //-------------------------------------------------------------------------
        private void TreePoolsBySite_AfterSelect(object sender, EventArgs e)
        {
            // The Tag's type decides the detail control: Site, StoragePool, CompositeMedia (its
            // Media), or a null Tag for the root node. A tag of any other type changes nothing.
            TreeNodeAdv selectedNode = treePoolsBySite.SelectedNode;

            if (selectedNode != null)
            {
                if (selectedNode.Tag is Site)
                {
                    ShowSummaryControl(selectedNode.Tag as Site);
                }
                else if (selectedNode.Tag is StoragePool)
                {
                    ShowSummaryControl(selectedNode.Tag as StoragePool);
                }
                else if (selectedNode.Tag is CompositeMedia)
                {
                    DerivedMediaRequirement media = ((CompositeMedia)selectedNode.Tag).Media;
                    ShowSummaryControl(media);
                }
                else if (selectedNode.Tag == null)
                {
                    ShowSummaryControlForEverything();
                }
            }
            else
            {
                ShowDescriptionPanel();
            }
        }

        private void TreePoolsByUseCase_AfterSelect(object sender, EventArgs e)
        {
            // Only media leaves get a detail control here. The root and use-case nodes, and no
            // selection at all, show the description panel.
            TreeNodeAdv selectedNode = treePoolsByUseCase.SelectedNode;

            if (selectedNode != null)
            {
                if (selectedNode.Tag is CompositeMedia)
                {
                    DerivedMediaRequirement media = ((CompositeMedia)selectedNode.Tag).Media;
                    ShowSummaryControl(media);
                }
                else
                {
                    ShowDescriptionPanel();
                }
            }
            else
            {
                ShowDescriptionPanel();
            }
        }

        // ------------------------------------------------------------
        private void TreePoolsBySite_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == 27) // escape
            {
                // Clearing the selection and showing the description directly means Escape resets
                // the panel whether or not clearing the selection raises AfterSelect.
                this.treePoolsBySite.SelectedNode = null;
                ShowDescriptionPanel();
            }
        }

        private void TreePoolsByUseCase_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == 27) // escape
            {
                this.treePoolsByUseCase.SelectedNode = null;
                ShowDescriptionPanel();
            }
        }

        /// <summary>
        /// Runs after the constructor, so the whole-solution panel replaces the description panel
        /// that InitializeViewSelection put in place.
        /// </summary>
        private void PoolsSitesWorkbenchPanel_Load(object sender, EventArgs e)
        {
            ShowSummaryControl(GetSummaryControlForEverything());
        }

        #region Component Designer generated code

        /// <summary>
        /// Holds components created with this container, such as imageList1, and is disposed in
        /// Dispose.
        /// </summary>
        private System.ComponentModel.IContainer components = null;
        private System.Windows.Forms.TableLayoutPanel tableLayoutPanel1;
        private System.Windows.Forms.TableLayoutPanel tableLayoutPanel2;
        private System.Windows.Forms.Panel panel1;
        private System.Windows.Forms.RadioButton radioUseCase;
        private System.Windows.Forms.RadioButton radioSite;
        private System.Windows.Forms.Label label1;
        /// <summary>
        /// The two trees share panel2 and only one is visible at a time, switched by the radio
        /// buttons.
        /// </summary>
        private Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.MultiColumnTreeView treePoolsBySite;
        private System.Windows.Forms.Panel panel2;
        private Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.MultiColumnTreeView treePoolsByUseCase;
        /// <summary>
        /// Right-hand host. ShowSummaryControl replaces its only child on every selection.
        /// </summary>
        private System.Windows.Forms.Panel panel3;
        /// <summary>
        /// Its image order gives the LeftImageIndices values used by the node builders, so changing
        /// that order changes every node's icon.
        /// </summary>
        private System.Windows.Forms.ImageList imageList1;
        private Syncfusion.Windows.Forms.Tools.ContextMenuStripEx contextMenuStripUseCase;
        private System.Windows.Forms.ToolStripMenuItem renameToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem assignUseCaseToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem deleteToolStripMenuItem;
        private Syncfusion.Windows.Forms.Tools.ContextMenuStripEx contextMenuStripSites;
        private System.Windows.Forms.ToolStripMenuItem addToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem newSiteToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem newStoragePoolToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem assignUseCaseToolStripMenuItem1;
        private System.Windows.Forms.ToolStripMenuItem renameToolStripMenuItem1;
        private System.Windows.Forms.ToolStripMenuItem deleteToolStripMenuItem1;

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (efficiencyEngine != null)
                    efficiencyEngine.PropertyChanged -= new PropertyChangedEventHandler(EfficiencyEngine_PropertyChanged);
                if (components != null)
                    components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Builds the two-column layout: the view radio buttons and the two trees on the left,
        /// panel3 on the right. It gives each tree 240 and 90 pixel columns, loads imageList1 from
        /// resources and wires the tree, radio button and Load events. radioSite is set checked
        /// here, which InitializeViewSelection relies on.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(PoolsSitesWorkbenchPanel));
            Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeNodeAdvSubItemStyleInfo treeNodeAdvSubItemStyleInfo1 = new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeNodeAdvSubItemStyleInfo();
            Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeNodeAdvStyleInfo treeNodeAdvStyleInfo1 = new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeNodeAdvStyleInfo();
            Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeColumnAdvStyleInfo treeColumnAdvStyleInfo1 = new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeColumnAdvStyleInfo();
            Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeColumnAdv treeColumnAdv1 = new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeColumnAdv();
            Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeColumnAdv treeColumnAdv2 = new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeColumnAdv();
            Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeNodeAdvSubItemStyleInfo treeNodeAdvSubItemStyleInfo2 = new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeNodeAdvSubItemStyleInfo();
            Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeNodeAdvStyleInfo treeNodeAdvStyleInfo2 = new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeNodeAdvStyleInfo();
            Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeColumnAdvStyleInfo treeColumnAdvStyleInfo2 = new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeColumnAdvStyleInfo();
            Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeColumnAdv treeColumnAdv3 = new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeColumnAdv();
            Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeColumnAdv treeColumnAdv4 = new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeColumnAdv();
            this.tableLayoutPanel1 = new System.Windows.Forms.TableLayoutPanel();
            this.tableLayoutPanel2 = new System.Windows.Forms.TableLayoutPanel();
            this.panel1 = new System.Windows.Forms.Panel();
            this.radioUseCase = new System.Windows.Forms.RadioButton();
            this.radioSite = new System.Windows.Forms.RadioButton();
            this.label1 = new System.Windows.Forms.Label();
            this.panel2 = new System.Windows.Forms.Panel();
            this.treePoolsByUseCase = new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.MultiColumnTreeView();
            this.imageList1 = new System.Windows.Forms.ImageList(this.components);
            this.treePoolsBySite = new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.MultiColumnTreeView();
            this.panel3 = new System.Windows.Forms.Panel();
            this.contextMenuStripUseCase = new Syncfusion.Windows.Forms.Tools.ContextMenuStripEx();
            this.renameToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.deleteToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.assignUseCaseToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.contextMenuStripSites = new Syncfusion.Windows.Forms.Tools.ContextMenuStripEx();
            this.addToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.newSiteToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.newStoragePoolToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.assignUseCaseToolStripMenuItem1 = new System.Windows.Forms.ToolStripMenuItem();
            this.renameToolStripMenuItem1 = new System.Windows.Forms.ToolStripMenuItem();
            this.deleteToolStripMenuItem1 = new System.Windows.Forms.ToolStripMenuItem();
            this.tableLayoutPanel1.SuspendLayout();
            this.tableLayoutPanel2.SuspendLayout();
            this.panel1.SuspendLayout();
            this.panel2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.treePoolsByUseCase)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.treePoolsBySite)).BeginInit();
            this.contextMenuStripUseCase.SuspendLayout();
            this.contextMenuStripSites.SuspendLayout();
            this.SuspendLayout();
            // 
            // tableLayoutPanel1
            // 
            resources.ApplyResources(this.tableLayoutPanel1, "tableLayoutPanel1");
            this.tableLayoutPanel1.Controls.Add(this.tableLayoutPanel2, 0, 0);
            this.tableLayoutPanel1.Controls.Add(this.panel3, 1, 0);
            this.tableLayoutPanel1.Name = "tableLayoutPanel1";
            // 
            // tableLayoutPanel2
            // 
            resources.ApplyResources(this.tableLayoutPanel2, "tableLayoutPanel2");
            this.tableLayoutPanel2.Controls.Add(this.panel1, 0, 0);
            this.tableLayoutPanel2.Controls.Add(this.panel2, 0, 1);
            this.tableLayoutPanel2.Name = "tableLayoutPanel2";
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.radioUseCase);
            this.panel1.Controls.Add(this.radioSite);
            this.panel1.Controls.Add(this.label1);
            resources.ApplyResources(this.panel1, "panel1");
            this.panel1.Name = "panel1";
            // 
            // radioUseCase
            // 
            resources.ApplyResources(this.radioUseCase, "radioUseCase");
            this.radioUseCase.Name = "radioUseCase";
            this.radioUseCase.UseVisualStyleBackColor = true;
            this.radioUseCase.CheckedChanged += new System.EventHandler(this.RadioUseCase_CheckedChanged);
            // 
            // radioSite
            // 
            resources.ApplyResources(this.radioSite, "radioSite");
            this.radioSite.Checked = true;
            this.radioSite.Name = "radioSite";
            this.radioSite.TabStop = true;
            this.radioSite.UseVisualStyleBackColor = true;
            this.radioSite.CheckedChanged += new System.EventHandler(this.RadioSite_CheckedChanged);
            // 
            // label1
            // 
            resources.ApplyResources(this.label1, "label1");
            this.label1.Name = "label1";
            // 
            // panel2
            // 
            this.panel2.Controls.Add(this.treePoolsByUseCase);
            this.panel2.Controls.Add(this.treePoolsBySite);
            resources.ApplyResources(this.panel2, "panel2");
            this.panel2.Name = "panel2";
            // 
            // treePoolsByUseCase
            // 
            this.treePoolsByUseCase.AccelerateScrolling = Syncfusion.Windows.Forms.AccelerateScrollingBehavior.Immediate;
            this.treePoolsByUseCase.AutoAdjustMultiLineHeight = true;
            this.treePoolsByUseCase.BaseStylePairs.AddRange(new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.StyleNamePair[] {
            new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.StyleNamePair("Standard - SubItem", treeNodeAdvSubItemStyleInfo1),
            new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.StyleNamePair("Standard", treeNodeAdvStyleInfo1),
            new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.StyleNamePair("Standard - Column", treeColumnAdvStyleInfo1)});
            treeColumnAdv1.Font = new System.Drawing.Font("Arial", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            treeColumnAdv1.Highlighted = false;
            treeColumnAdv1.Width = 240;
            treeColumnAdv2.Font = new System.Drawing.Font("Arial", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            treeColumnAdv2.Highlighted = false;
            resources.ApplyResources(treeColumnAdv2, "treeColumnAdv2");
            treeColumnAdv2.Width = 90;
            this.treePoolsByUseCase.Columns.AddRange(new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeColumnAdv[] {
            treeColumnAdv1,
            treeColumnAdv2});
            this.treePoolsByUseCase.ColumnsHeaderBackground = new Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Control);
            // 
            // 
            // 
            this.treePoolsByUseCase.HelpTextControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.treePoolsByUseCase.HelpTextControl.Location = ((System.Drawing.Point)(resources.GetObject("treePoolsByUseCase.HelpTextControl.Location")));
            this.treePoolsByUseCase.HelpTextControl.Name = "m_helpText";
            this.treePoolsByUseCase.HelpTextControl.Size = ((System.Drawing.Size)(resources.GetObject("treePoolsByUseCase.HelpTextControl.Size")));
            this.treePoolsByUseCase.HelpTextControl.TabIndex = ((int)(resources.GetObject("treePoolsByUseCase.HelpTextControl.TabIndex")));
            this.treePoolsByUseCase.HelpTextControl.Text = resources.GetString("treePoolsByUseCase.HelpTextControl.Text");
            this.treePoolsByUseCase.LeftImageList = this.imageList1;
            resources.ApplyResources(this.treePoolsByUseCase, "treePoolsByUseCase");
            this.treePoolsByUseCase.Name = "treePoolsByUseCase";
            // 
            // 
            // 
            this.treePoolsByUseCase.ToolTipControl.BackColor = System.Drawing.SystemColors.Info;
            this.treePoolsByUseCase.ToolTipControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.treePoolsByUseCase.ToolTipControl.Location = ((System.Drawing.Point)(resources.GetObject("treePoolsByUseCase.ToolTipControl.Location")));
            this.treePoolsByUseCase.ToolTipControl.Name = "m_toolTip";
            this.treePoolsByUseCase.ToolTipControl.Size = ((System.Drawing.Size)(resources.GetObject("treePoolsByUseCase.ToolTipControl.Size")));
            this.treePoolsByUseCase.ToolTipControl.TabIndex = ((int)(resources.GetObject("treePoolsByUseCase.ToolTipControl.TabIndex")));
            this.treePoolsByUseCase.ToolTipControl.Text = resources.GetString("treePoolsByUseCase.ToolTipControl.Text");
            this.treePoolsByUseCase.AfterSelect += new System.EventHandler(this.TreePoolsByUseCase_AfterSelect);
            this.treePoolsByUseCase.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.TreePoolsByUseCase_KeyPress);
            this.treePoolsByUseCase.MouseClick += new System.Windows.Forms.MouseEventHandler(this.TreePoolsByUseCase_MouseClick);
            // 
            // imageList1
            // 
            this.imageList1.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageList1.ImageStream")));
            this.imageList1.TransparentColor = System.Drawing.Color.Transparent;
            this.imageList1.Images.SetKeyName(0, "column_chart_16.png");
            this.imageList1.Images.SetKeyName(1, "deployments.gif");
            this.imageList1.Images.SetKeyName(2, "statistics.gif");
            this.imageList1.Images.SetKeyName(3, "edit.gif");
            // 
            // treePoolsBySite
            // 
            this.treePoolsBySite.AutoAdjustMultiLineHeight = true;
            this.treePoolsBySite.BaseStylePairs.AddRange(new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.StyleNamePair[] {
            new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.StyleNamePair("Standard - SubItem", treeNodeAdvSubItemStyleInfo2),
            new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.StyleNamePair("Standard", treeNodeAdvStyleInfo2),
            new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.StyleNamePair("Standard - Column", treeColumnAdvStyleInfo2)});
            treeColumnAdv3.Font = new System.Drawing.Font("Arial", 9F);
            treeColumnAdv3.Highlighted = true;
            resources.ApplyResources(treeColumnAdv3, "treeColumnAdv3");
            treeColumnAdv3.Width = 240;
            treeColumnAdv4.Font = new System.Drawing.Font("Arial", 9F);
            treeColumnAdv4.Highlighted = false;
            resources.ApplyResources(treeColumnAdv4, "treeColumnAdv4");
            treeColumnAdv4.Width = 90;
            this.treePoolsBySite.Columns.AddRange(new Syncfusion.Windows.Forms.Tools.MultiColumnTreeView.TreeColumnAdv[] {
            treeColumnAdv3,
            treeColumnAdv4});
            this.treePoolsBySite.ColumnsHeaderBackground = new Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Control);
            // 
            // 
            // 
            this.treePoolsBySite.HelpTextControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.treePoolsBySite.HelpTextControl.Location = ((System.Drawing.Point)(resources.GetObject("treePoolsBySite.HelpTextControl.Location")));
            this.treePoolsBySite.HelpTextControl.Name = "m_helpText";
            this.treePoolsBySite.HelpTextControl.Size = ((System.Drawing.Size)(resources.GetObject("treePoolsBySite.HelpTextControl.Size")));
            this.treePoolsBySite.HelpTextControl.TabIndex = ((int)(resources.GetObject("treePoolsBySite.HelpTextControl.TabIndex")));
            this.treePoolsBySite.HelpTextControl.Text = resources.GetString("treePoolsBySite.HelpTextControl.Text");
            this.treePoolsBySite.LeftImageList = this.imageList1;
            resources.ApplyResources(this.treePoolsBySite, "treePoolsBySite");
            this.treePoolsBySite.Name = "treePoolsBySite";
            // 
            // 
            // 
            this.treePoolsBySite.ToolTipControl.BackColor = System.Drawing.SystemColors.Info;
            this.treePoolsBySite.ToolTipControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.treePoolsBySite.ToolTipControl.Location = ((System.Drawing.Point)(resources.GetObject("treePoolsBySite.ToolTipControl.Location")));
            this.treePoolsBySite.ToolTipControl.Name = "m_toolTip";
            this.treePoolsBySite.ToolTipControl.Size = ((System.Drawing.Size)(resources.GetObject("treePoolsBySite.ToolTipControl.Size")));
            this.treePoolsBySite.ToolTipControl.TabIndex = ((int)(resources.GetObject("treePoolsBySite.ToolTipControl.TabIndex")));
            this.treePoolsBySite.ToolTipControl.Text = resources.GetString("treePoolsBySite.ToolTipControl.Text");
            this.treePoolsBySite.AfterSelect += new System.EventHandler(this.TreePoolsBySite_AfterSelect);
            this.treePoolsBySite.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.TreePoolsBySite_KeyPress);
            this.treePoolsBySite.MouseClick += new System.Windows.Forms.MouseEventHandler(this.TreePoolsBySite_MouseClick);
            // 
            // panel3
            // 
            resources.ApplyResources(this.panel3, "panel3");
            this.panel3.Name = "panel3";
            // 
            // contextMenuStripUseCase
            // 
            this.contextMenuStripUseCase.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.renameToolStripMenuItem,
            this.deleteToolStripMenuItem,
            this.assignUseCaseToolStripMenuItem});
            this.contextMenuStripUseCase.Name = "contextMenuStripWorkloads";
            resources.ApplyResources(this.contextMenuStripUseCase, "contextMenuStripUseCase");
            // 
            // renameToolStripMenuItem
            // 
            this.renameToolStripMenuItem.Name = "renameToolStripMenuItem";
            resources.ApplyResources(this.renameToolStripMenuItem, "renameToolStripMenuItem");
            // 
            // deleteToolStripMenuItem
            // 
            this.deleteToolStripMenuItem.Name = "deleteToolStripMenuItem";
            resources.ApplyResources(this.deleteToolStripMenuItem, "deleteToolStripMenuItem");
            // 
            // assignUseCaseToolStripMenuItem
            // 
            this.assignUseCaseToolStripMenuItem.Name = "assignUseCaseToolStripMenuItem";
            resources.ApplyResources(this.assignUseCaseToolStripMenuItem, "assignUseCaseToolStripMenuItem");
            // 
            // contextMenuStripSites
            // 
            this.contextMenuStripSites.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.addToolStripMenuItem,
            this.renameToolStripMenuItem1,
            this.deleteToolStripMenuItem1});
            this.contextMenuStripSites.Name = "contextMenuStripSites";
            resources.ApplyResources(this.contextMenuStripSites, "contextMenuStripSites");
            // 
            // addToolStripMenuItem
            // 
            this.addToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.newSiteToolStripMenuItem,
            this.newStoragePoolToolStripMenuItem,
            this.assignUseCaseToolStripMenuItem1});
            this.addToolStripMenuItem.Name = "addToolStripMenuItem";
            resources.ApplyResources(this.addToolStripMenuItem, "addToolStripMenuItem");
            // 
            // newSiteToolStripMenuItem
            // 
            this.newSiteToolStripMenuItem.Name = "newSiteToolStripMenuItem";
            resources.ApplyResources(this.newSiteToolStripMenuItem, "newSiteToolStripMenuItem");
            // 
            // newStoragePoolToolStripMenuItem
            // 
            this.newStoragePoolToolStripMenuItem.Name = "newStoragePoolToolStripMenuItem";
            resources.ApplyResources(this.newStoragePoolToolStripMenuItem, "newStoragePoolToolStripMenuItem");
            // 
            // assignUseCaseToolStripMenuItem1
            // 
            this.assignUseCaseToolStripMenuItem1.Name = "assignUseCaseToolStripMenuItem1";
            resources.ApplyResources(this.assignUseCaseToolStripMenuItem1, "assignUseCaseToolStripMenuItem1");
            // 
            // renameToolStripMenuItem1
            // 
            this.renameToolStripMenuItem1.Name = "renameToolStripMenuItem1";
            resources.ApplyResources(this.renameToolStripMenuItem1, "renameToolStripMenuItem1");
            // 
            // deleteToolStripMenuItem1
            // 
            this.deleteToolStripMenuItem1.Name = "deleteToolStripMenuItem1";
            resources.ApplyResources(this.deleteToolStripMenuItem1, "deleteToolStripMenuItem1");
            // 
            // PoolsSitesWorkbenchPanel
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.tableLayoutPanel1);
            this.Name = "PoolsSitesWorkbenchPanel";
            this.Load += new System.EventHandler(this.PoolsSitesWorkbenchPanel_Load);
            this.tableLayoutPanel1.ResumeLayout(false);
            this.tableLayoutPanel2.ResumeLayout(false);
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.panel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.treePoolsByUseCase)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.treePoolsBySite)).EndInit();
            this.contextMenuStripUseCase.ResumeLayout(false);
            this.contextMenuStripSites.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        #endregion
    }
}
