// Stand-in for the control suite's toolbars manager (Infragistics.Win.UltraWinToolbars): own code written
// from the project's callers. The manager keeps its tools, ribbon tabs and groups, shows them to the user
// as a menu bar on its form (one menu per visible tab, the groups' tools as its items, the application
// menu first) and raises ToolClick with the clicked tool. Tools in groups share the SharedProps of the
// root tool with the same key, as the designer files expect. Collections enumerate a snapshot.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinToolbars
{
    public enum DockedPosition { Top = 0, Bottom, Left, Right }

    public enum RibbonToolSize { Default = 0, Small, Medium, Large }

    public enum ToolbarStyle { Default = 0, Office2007 }

    public enum ToolDisplayStyle { Default = 0, TextOnlyAlways }

    /// <summary>How menus open (stored; the designer writes it as a number).</summary>
    public enum MenuAnimationStyle { None = 0 }

    public delegate void ToolClickEventHandler(object sender, ToolClickEventArgs e);

    /// <summary>Arguments of ToolClick: the tool the user clicked.</summary>
    public class ToolClickEventArgs : EventArgs
    {
        public ToolClickEventArgs(ToolBase tool) { Tool = tool; }
        public ToolBase Tool { get; private set; }
    }

    /// <summary>Small or large images of a tool.</summary>
    public class ToolAppearances
    {
        private readonly SharedProps owner;
        private AppearanceBase appearance;
        internal ToolAppearances(SharedProps owner) { this.owner = owner; }

        public AppearanceBase Appearance
        {
            get { if (appearance == null) appearance = new Appearance(); return appearance; }
            set { appearance = value; owner.Changed(); }
        }

        internal Image Image
        {
            get { return appearance == null ? null : appearance.Image as Image; }
        }
    }

    /// <summary>Properties shared by every instance of a tool (one per key).</summary>
    public class SharedProps
    {
        private readonly ToolBase tool;
        private string caption;
        private bool visible = true;
        private bool enabled = true;
        private string toolTipText;
        private object tag;

        internal SharedProps(ToolBase tool)
        {
            this.tool = tool;
            AppearancesSmall = new ToolAppearances(this);
            AppearancesLarge = new ToolAppearances(this);
        }

        public string Caption { get { return caption; } set { caption = value; Changed(); } }
        public bool Visible { get { return visible; } set { visible = value; Changed(); } }
        public bool Enabled { get { return enabled; } set { enabled = value; Changed(); } }
        public string ToolTipText { get { return toolTipText; } set { toolTipText = value; Changed(); } }
        public object Tag { get { return tag; } set { tag = value; } }
        public string CustomizerCaption { get; set; }
        /// <summary>
        /// Stored only: every menu item shows both its caption and its image, unlike the suite,
        /// where TextOnlyAlways shows the caption alone.
        /// </summary>
        public ToolDisplayStyle DisplayStyle { get; set; }
        public ToolAppearances AppearancesSmall { get; private set; }
        public ToolAppearances AppearancesLarge { get; private set; }

        internal void Changed() { tool.NotifyChanged(); }
    }

    /// <summary>Properties of one instance of a tool (its place in a group).</summary>
    public class InstanceProps
    {
        /// <summary>
        /// The ribbon sizes are only stored; the menu items built from tools ignore them, while the
        /// suite's ribbon uses them to size each tool within its group.
        /// </summary>
        public RibbonToolSize PreferredSizeOnRibbon { get; set; }
        public RibbonToolSize MinimumSizeOnRibbon { get; set; }
        public bool IsFirstInGroup { get; set; }
    }

    /// <summary>A tool: a key, shared properties and instance properties.</summary>
    public abstract class ToolBase : KeyedSubObjectBase
    {
        private readonly SharedProps ownSharedProps;
        private readonly InstanceProps instanceProps = new InstanceProps();
        internal ToolsCollection Owner;

        protected ToolBase(string key) : base(key)
        {
            ownSharedProps = new SharedProps(this);
        }

        /// <summary>The shared properties: the root tool's of the same key where there is one.</summary>
        public SharedProps SharedProps
        {
            get
            {
                ToolBase root = RootTool;
                return root != null && root != this ? root.ownSharedProps : ownSharedProps;
            }
        }

        public SharedProps SharedPropsInternal { get { return SharedProps; } }

        public InstanceProps InstanceProps { get { return instanceProps; } }

        internal UltraToolbarsManager ToolbarsManager
        {
            get { return Owner == null ? null : Owner.Manager; }
        }

        internal ToolBase RootTool
        {
            get
            {
                UltraToolbarsManager m = ToolbarsManager;
                if (m == null) return null;
                int i = m.Tools.IndexOf(Key);
                return i < 0 ? null : m.Tools[i];
            }
        }

        internal void NotifyChanged()
        {
            UltraToolbarsManager m = ToolbarsManager;
            if (m != null) m.RequestRebuild();
        }
    }

    public class ButtonTool : ToolBase
    {
        public ButtonTool(string key) : base(key) { }
    }

    public class PopupMenuTool : ToolBase
    {
        /// <summary>
        /// A popup menu tool here has no Tools collection of its own and becomes a plain menu item
        /// that raises ToolClick when clicked, whereas the suite's popup menu tool holds the tools
        /// of its drop-down.
        /// </summary>
        public PopupMenuTool(string key) : base(key) { }
    }

    /// <summary>Tools of the manager, a ribbon group, the application menu or the quick access toolbar.</summary>
    public class ToolsCollection : KeyedSubObjectsCollectionBase<ToolBase>
    {
        private readonly Func<UltraToolbarsManager> manager;
        internal ToolsCollection(Func<UltraToolbarsManager> manager) { this.manager = manager; }
        internal UltraToolbarsManager Manager { get { return manager(); } }

        protected override void OnAdded(ToolBase item) { item.Owner = this; Changed(); }

        protected override void OnRemoved(ToolBase item) { if (item.Owner == this) item.Owner = null; Changed(); }

        private void Changed() { UltraToolbarsManager m = Manager; if (m != null) m.RequestRebuild(); }
    }

    /// <summary>The manager's own tools, which hold the shared properties.</summary>
    public class RootToolsCollection : ToolsCollection
    {
        internal RootToolsCollection(UltraToolbarsManager manager) : base(() => manager) { }
    }

    public class RibbonGroup : KeyedSubObjectBase
    {
        private string caption;
        private bool visible = true;
        internal RibbonTab Tab;

        public RibbonGroup(string key) : base(key)
        {
            Tools = new ToolsCollection(() => Tab == null ? null : Tab.Manager);
        }

        public ToolsCollection Tools { get; private set; }
        public string Caption { get { return caption; } set { caption = value; Changed(); } }
        public bool Visible { get { return visible; } set { visible = value; Changed(); } }

        private void Changed() { if (Tab != null && Tab.Manager != null) Tab.Manager.RequestRebuild(); }
    }

    public class RibbonGroupCollection : KeyedSubObjectsCollectionBase<RibbonGroup>
    {
        private readonly RibbonTab tab;
        internal RibbonGroupCollection(RibbonTab tab) { this.tab = tab; }

        protected override void OnAdded(RibbonGroup item) { item.Tab = tab; Changed(); }
        protected override void OnRemoved(RibbonGroup item) { if (item.Tab == tab) item.Tab = null; Changed(); }
        private void Changed() { if (tab.Manager != null) tab.Manager.RequestRebuild(); }
    }

    public class RibbonTab : KeyedSubObjectBase
    {
        private string caption;
        private bool visible = true;
        internal Ribbon Ribbon;

        public RibbonTab(string key) : base(key) { Groups = new RibbonGroupCollection(this); }

        public RibbonGroupCollection Groups { get; private set; }
        public string Caption { get { return caption; } set { caption = value; Changed(); } }
        public bool Visible { get { return visible; } set { visible = value; Changed(); } }

        internal UltraToolbarsManager Manager { get { return Ribbon == null ? null : Ribbon.Manager; } }
        private void Changed() { if (Manager != null) Manager.RequestRebuild(); }
    }

    public class RibbonTabCollection : KeyedSubObjectsCollectionBase<RibbonTab>
    {
        private readonly Ribbon ribbon;
        internal RibbonTabCollection(Ribbon ribbon) { this.ribbon = ribbon; }

        protected override void OnAdded(RibbonTab item) { item.Ribbon = ribbon; ribbon.Manager.RequestRebuild(); }
        protected override void OnRemoved(RibbonTab item) { if (item.Ribbon == ribbon) item.Ribbon = null; ribbon.Manager.RequestRebuild(); }
    }

    public class ApplicationMenuArea
    {
        internal ApplicationMenuArea(UltraToolbarsManager manager) { NonInheritedTools = new ToolsCollection(() => manager); }
        public ToolsCollection NonInheritedTools { get; private set; }
    }

    public class ApplicationMenu
    {
        internal ApplicationMenu(UltraToolbarsManager manager) { ToolAreaLeft = new ApplicationMenuArea(manager); }
        public ApplicationMenuArea ToolAreaLeft { get; private set; }
    }

    public class QuickAccessToolbar
    {
        internal QuickAccessToolbar(UltraToolbarsManager manager) { NonInheritedTools = new ToolsCollection(() => manager); }
        public ToolsCollection NonInheritedTools { get; private set; }
    }

    public class Ribbon
    {
        private bool visible;
        private string caption;
        private Image applicationMenuButtonImage;

        internal Ribbon(UltraToolbarsManager manager)
        {
            Manager = manager;
            Tabs = new RibbonTabCollection(this);
            ApplicationMenu = new ApplicationMenu(manager);
            QuickAccessToolbar = new QuickAccessToolbar(manager);
        }

        internal UltraToolbarsManager Manager { get; private set; }

        public RibbonTabCollection Tabs { get; private set; }
        public RibbonTabCollection NonInheritedRibbonTabs { get { return Tabs; } }
        public ApplicationMenu ApplicationMenu { get; private set; }
        public QuickAccessToolbar QuickAccessToolbar { get; private set; }
        public string Caption { get { return caption; } set { caption = value; Manager.RequestRebuild(); } }
        public string CaptionInactive { get; set; }
        public Image ApplicationMenuButtonImage { get { return applicationMenuButtonImage; } set { applicationMenuButtonImage = value; Manager.RequestRebuild(); } }
        /// <summary>
        /// Hiding the ribbon here drops only the tab menus; the application menu and quick access
        /// tools still appear on the menu bar, whereas in the suite they are part of the hidden
        /// ribbon.
        /// </summary>
        public bool Visible { get { return visible; } set { visible = value; Manager.RequestRebuild(); } }
    }

    /// <summary>An area of the form where the manager's bars dock; the top one holds the menu bar.</summary>
    public class UltraToolbarsDockArea : Control
    {
        /// <summary>
        /// Only a Top dock area is ever used, and only to hold the menu bar; the other areas stay
        /// empty, while in the suite each dock area holds the toolbars docked on its side.
        /// </summary>
        private DockedPosition dockedPosition;
        private UltraToolbarsManager manager;

        public UltraToolbarsDockArea() { SetStyle(ControlStyles.Selectable, false); }

        public DockedPosition DockedPosition
        {
            get { return dockedPosition; }
            set
            {
                dockedPosition = value;
                switch (value)
                {
                    case DockedPosition.Top: Dock = DockStyle.Top; break;
                    case DockedPosition.Bottom: Dock = DockStyle.Bottom; break;
                    case DockedPosition.Left: Dock = DockStyle.Left; break;
                    default: Dock = DockStyle.Right; break;
                }
            }
        }

        public UltraToolbarsManager ToolbarsManager
        {
            get { return manager; }
            set
            {
                if (manager != null) manager.DockAreas.Remove(this);
                manager = value;
                if (manager != null) { manager.DockAreas.Add(this); manager.RequestRebuild(); }
            }
        }

        public int InitialResizeAreaExtent { get; set; }
    }

    /// <summary>
    /// Keeps tools, ribbon tabs and groups; shows them on its form as a menu bar and raises ToolClick.
    /// </summary>
    public class UltraToolbarsManager : Component, ISupportInitialize
    {
        private bool initializing;
        private bool dirty;
        private bool pending;
        private ContainerControl container;
        private MenuStrip menu;
        internal readonly List<UltraToolbarsDockArea> DockAreas = new List<UltraToolbarsDockArea>();

        public UltraToolbarsManager()
        {
            Tools = new RootToolsCollection(this);
            Ribbon = new Ribbon(this);
        }

        public UltraToolbarsManager(IContainer container) : this()
        {
            if (container != null) container.Add(this);
        }

        public event ToolClickEventHandler ToolClick;

        public RootToolsCollection Tools { get; private set; }
        public Ribbon Ribbon { get; private set; }
        public int DesignerFlags { get; set; }
        public Type DockWithinContainerBaseType { get; set; }
        public MenuAnimationStyle MenuAnimationStyle { get; set; }
        public int ShowFullMenusDelay { get; set; }
        /// <summary>
        /// Style is only stored and does not change how the menu bar looks, unlike the suite's
        /// Office2007 toolbar style.
        /// </summary>
        public ToolbarStyle Style { get; set; }

        public ContainerControl DockWithinContainer
        {
            get { return container; }
            set
            {
                if (container != null) container.HandleCreated -= ContainerHandleCreated;
                container = value;
                if (container != null) container.HandleCreated += ContainerHandleCreated;
                RequestRebuild();
            }
        }

        /// <summary>Loads a saved customisation of the bars; this stand-in saves none, so there is nothing to load.</summary>
        public void LoadComponentSettings() { }

        public void BeginInit() { initializing = true; }

        public void EndInit() { initializing = false; RequestRebuild(); }

        protected virtual void OnToolClick(ToolClickEventArgs e)
        {
            ToolClickEventHandler h = ToolClick;
            if (h != null) h(this, e);
        }

        /// <summary>The menu bar shown to the user (Nothing until the form exists).</summary>
        internal MenuStrip MenuBar { get { return menu; } }

        private void ContainerHandleCreated(object sender, EventArgs e) { RequestRebuild(); }

        /// <summary>Marks the shown menu as stale; it is rebuilt once the form's message loop runs.</summary>
        internal void RequestRebuild()
        {
            dirty = true;
            if (initializing || container == null || pending) return;
            if (!container.IsHandleCreated) return;
            pending = true;
            container.BeginInvoke(new MethodInvoker(Rebuild));
        }

        /// <summary>
        /// The stub turns the ribbon into a MenuStrip: the application menu tools go under a first
        /// item, each visible tab becomes a drop-down with separators between its groups, and the
        /// quick access tools are right-aligned. The suite instead draws a real ribbon with tab
        /// pages, group boxes, an application menu button and a quick access toolbar.
        /// </summary>
        private void Rebuild()
        {
            pending = false;
            if (!dirty || container == null || container.IsDisposed) return;
            dirty = false;

            if (menu == null)
            {
                menu = new MenuStrip { Name = "mnu" + (Site != null ? Site.Name : "Toolbars"), Dock = DockStyle.Top };
                UltraToolbarsDockArea top = DockAreas.Find(a => a.DockedPosition == DockedPosition.Top);
                if (top != null)
                {
                    top.Controls.Add(menu);
                }
                else
                {
                    container.Controls.Add(menu);
                    Form f = container as Form;
                    if (f != null) f.MainMenuStrip = menu;
                }
            }

            menu.SuspendLayout();
            menu.Items.Clear();

            List<ToolStripItem> appItems = Items(Ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools);
            if (appItems.Count > 0)
            {
                var app = new ToolStripMenuItem(Ribbon.Caption ?? "Menu", Ribbon.ApplicationMenuButtonImage);
                app.DropDownItems.AddRange(appItems.ToArray());
                menu.Items.Add(app);
            }

            if (Ribbon.Visible)
            {
                foreach (RibbonTab tab in Ribbon.Tabs)
                {
                    if (!tab.Visible) continue;
                    var top = new ToolStripMenuItem(tab.Caption ?? tab.Key) { Name = "tab" + tab.Key, Tag = tab };
                    foreach (RibbonGroup group in tab.Groups)
                    {
                        if (!group.Visible) continue;
                        List<ToolStripItem> items = Items(group.Tools);
                        if (items.Count == 0) continue;
                        if (top.DropDownItems.Count > 0) top.DropDownItems.Add(new ToolStripSeparator());
                        top.DropDownItems.AddRange(items.ToArray());
                    }
                    if (top.DropDownItems.Count > 0) menu.Items.Add(top);
                }
            }

            foreach (ToolStripItem item in Items(Ribbon.QuickAccessToolbar.NonInheritedTools))
            {
                item.Alignment = ToolStripItemAlignment.Right;
                menu.Items.Add(item);
            }

            menu.ResumeLayout();
            UltraToolbarsDockArea area = menu.Parent as UltraToolbarsDockArea;
            if (area != null) area.Height = menu.PreferredSize.Height;
        }

        private List<ToolStripItem> Items(ToolsCollection tools)
        {
            var list = new List<ToolStripItem>();
            foreach (ToolBase tool in tools)
            {
                SharedProps p = tool.SharedProps;
                if (!p.Visible) continue;
                Image img = p.AppearancesSmall.Image ?? p.AppearancesLarge.Image;
                var item = new ToolStripMenuItem(p.Caption ?? p.CustomizerCaption ?? tool.Key, img)
                {
                    Name = tool.Key,
                    Enabled = p.Enabled,
                    ToolTipText = p.ToolTipText,
                    Tag = tool
                };
                ToolBase clicked = tool;
                item.Click += (s, e) => OnToolClick(new ToolClickEventArgs(clicked));
                list.Add(item);
            }
            return list;
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && container != null) container.HandleCreated -= ContainerHandleCreated;
            base.Dispose(disposing);
        }
    }
}
