// Stand-in for the DevComponents.DotNetBar controls (assembly DevComponents.DotNetBar2), a
// commercial WinForms library that no registry serves. Only the types and members the program's
// forms use, built on plain WinForms controls: buttons, grids, text and combo boxes are the
// WinForms ones; bars, the navigation pane, tabs and panels lay out and draw themselves simply.
// Styles, colour-scheme parts and manager settings are stored and otherwise ignored.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    [Flags] public enum eBorderSide { Left = 1, Right = 2, Bottom = 8 }
    public enum eBorderType { SingleLine = 1, RaisedInner }
    public enum eButtonStyle { ImageAndText = 1 }
    public enum eColorSchemePart
    {
        BarBackground = 1, BarBackground2, BarDockedBorder, ItemPressedBackground, ItemPressedBackground2,
        ItemText, PanelBackground, PanelBackground2, PanelBorder, PanelText
    }
    public enum eCornerType { Rounded = 1 }
    public enum eDotNetBarStyle { Office2000 = 1, OfficeXP, Office2007 }
    public enum eHotTrackingStyle { None = 1 }
    public enum eLayoutType { DockContainer = 1 }
    public enum eOrientation { Horizontal = 1 }
    public enum eShortcut { F1 = 1, CtrlA, CtrlC, CtrlV, CtrlX, CtrlY, CtrlZ, Del, Ins }
    public enum eStyleBorderType { Solid = 1 }
    public enum eStyleTextAlignment { Near = 1, Center }
    public enum eTabLayoutType { FixedWithNavigationBox = 1 }
    public enum eTitleImagePosition { Center = 1 }

    public class StyleColor
    {
        public Color Color { get; set; }
        public eColorSchemePart ColorSchemePart { get; set; }
    }

    // Style of the panels (PanelEx and its kin).
    public class ItemStyle
    {
        public StringAlignment Alignment { get; set; }
        public StyleColor BackColor1 { get; } = new StyleColor();
        public StyleColor BackColor2 { get; } = new StyleColor();
        public StyleColor BorderColor { get; } = new StyleColor();
        public StyleColor ForeColor { get; } = new StyleColor();
        public eBorderType Border { get; set; }
        public eBorderSide BorderSide { get; set; }
        public int GradientAngle { get; set; }
        public int MarginLeft { get; set; }
    }

    // Style of GroupPanel and TextBoxX's border.
    public class ElementStyle
    {
        public string Class { get; set; }
        public eColorSchemePart BackColorSchemePart { get; set; }
        public eColorSchemePart BackColor2SchemePart { get; set; }
        public int BackColorGradientAngle { get; set; }
        public eColorSchemePart BorderColorSchemePart { get; set; }
        public eStyleBorderType BorderTop { get; set; }
        public eStyleBorderType BorderLeft { get; set; }
        public eStyleBorderType BorderRight { get; set; }
        public eStyleBorderType BorderBottom { get; set; }
        public int BorderTopWidth { get; set; }
        public int BorderLeftWidth { get; set; }
        public int BorderRightWidth { get; set; }
        public int BorderBottomWidth { get; set; }
        public int CornerDiameter { get; set; }
        public eCornerType CornerType { get; set; }
        public eStyleTextAlignment TextAlignment { get; set; }
        public eStyleTextAlignment TextLineAlignment { get; set; }
        public eColorSchemePart TextColorSchemePart { get; set; }
    }

    // Items of a Bar, NavigationPane or TabControl; the owner is told of every change.
    public class ItemCollection<T> : Collection<T> where T : BaseItem
    {
        readonly Action changed;

        internal ItemCollection(Action changed) { this.changed = changed; }

        public void AddRange(T[] items)
        {
            foreach (T item in items) Add(item);
        }

        /// <summary>
        /// Only insertion tells the owner of a change in this stub: removing, replacing or clearing
        /// items calls no changed action and leaves the item's view where it was, whereas
        /// DotNetBar's item collections update their container on removal too.
        /// </summary>
        protected override void InsertItem(int index, T item)
        {
            base.InsertItem(index, item);
            item.Owner = this;
            item.OwnerChanged = changed;
            changed();
        }
    }

    public class BaseItem : Component
    {
        string text;
        internal IEnumerable<BaseItem> Owner;
        internal Action OwnerChanged;
        internal Control View;

        public string Name { get; set; }

        public string Text
        {
            get { return text; }
            set { text = value; OnChanged(); }
        }

        // The control that shows the item in a bar or navigation pane, made on first use.
        internal Control GetView()
        {
            if (View == null && (View = CreateView()) != null) SyncView();
            return View;
        }

        internal virtual Control CreateView() { return null; }
        internal virtual void SyncView() { }
        internal virtual int ViewWidth() { return 0; }

        protected void OnChanged()
        {
            if (View != null) SyncView();
            OwnerChanged?.Invoke();
        }
    }

    public class ButtonItem : BaseItem
    {
        bool enabled = true, isChecked;
        Image image;
        Icon icon;
        Bitmap iconImage;
        eButtonStyle buttonStyle;

        public event EventHandler Click;

        public string OptionGroup { get; set; }
        public bool FontUnderline { get; set; }
        public int ImagePaddingHorizontal { get; set; }

        public eButtonStyle ButtonStyle
        {
            get { return buttonStyle; }
            set { buttonStyle = value; OnChanged(); }
        }

        public bool Enabled
        {
            get { return enabled; }
            set { enabled = value; OnChanged(); }
        }

        public Image Image
        {
            get { return image; }
            set { image = value; OnChanged(); }
        }

        // An icon shows at the small-icon size, as toolbars show them.
        public Icon Icon
        {
            get { return icon; }
            set
            {
                icon = value;
                iconImage = value == null ? null : new Bitmap(new Icon(value, SystemInformation.SmallIconSize).ToBitmap(), SystemInformation.SmallIconSize);
                OnChanged();
            }
        }

        // Checking a button of an option group unchecks the others of its group.
        public bool Checked
        {
            get { return isChecked; }
            set
            {
                isChecked = value;
                if (value && !string.IsNullOrEmpty(OptionGroup) && Owner != null)
                    foreach (ButtonItem other in Owner.OfType<ButtonItem>())
                        if (other != this && other.OptionGroup == OptionGroup && other.isChecked)
                        {
                            other.isChecked = false;
                            if (other.View != null) other.SyncView();
                        }
                OnChanged();
            }
        }

        Image Shown { get { return image ?? iconImage; } }
        bool ShowsText { get { return Shown == null || buttonStyle == eButtonStyle.ImageAndText; } }

        internal override Control CreateView()
        {
            var view = new CheckBox { Appearance = Appearance.Button, AutoCheck = false, TextImageRelation = TextImageRelation.ImageBeforeText };
            view.Click += (s, e) => OnClick();
            return view;
        }

        internal override void SyncView()
        {
            var view = (CheckBox)View;
            view.Image = Shown;
            view.Text = ShowsText ? Text : "";
            view.ImageAlign = view.TextAlign = buttonStyle == eButtonStyle.ImageAndText ? ContentAlignment.MiddleLeft : ContentAlignment.MiddleCenter;
            view.Enabled = enabled;
            view.Checked = isChecked;
        }

        internal override int ViewWidth()
        {
            return (Shown == null ? 0 : Shown.Width) + ImagePaddingHorizontal + 2
                + (ShowsText ? TextRenderer.MeasureText(Text ?? "", View.Font).Width + 6 : 0);
        }

        void OnClick()
        {
            if (!enabled) return;
            if (!string.IsNullOrEmpty(OptionGroup)) Checked = true;
            Click?.Invoke(this, EventArgs.Empty);
        }
    }

    public class LabelItem : BaseItem
    {
        StringAlignment textAlignment;
        int width;

        public int PaddingTop { get; set; }
        public int PaddingLeft { get; set; }
        public int PaddingRight { get; set; }
        public int PaddingBottom { get; set; }

        public StringAlignment TextAlignment
        {
            get { return textAlignment; }
            set { textAlignment = value; OnChanged(); }
        }

        public int Width
        {
            get { return width; }
            set { width = value; OnChanged(); }
        }

        internal override Control CreateView() { return new Label(); }

        internal override void SyncView()
        {
            View.Text = Text;
            ((Label)View).TextAlign = textAlignment == StringAlignment.Center ? ContentAlignment.MiddleCenter
                : textAlignment == StringAlignment.Far ? ContentAlignment.MiddleRight : ContentAlignment.MiddleLeft;
        }

        internal override int ViewWidth()
        {
            return width > 0 ? width : TextRenderer.MeasureText(Text ?? "", View.Font).Width + PaddingLeft + PaddingRight;
        }
    }

    public class DockContainerItem : BaseItem
    {
        public Control Control { get; set; }
    }

    // A toolbar showing its items left to right, or (LayoutType DockContainer) a dock bar
    // filled by its child panel.
    public class Bar : Control, ISupportInitialize
    {
        eLayoutType layoutType;

        public Bar()
        {
            Items = new ItemCollection<BaseItem>(ItemsChanged);
        }

        public ItemCollection<BaseItem> Items { get; }
        public bool AutoSyncBarCaption { get; set; }
        public bool CloseSingleTab { get; set; }
        public bool Stretch { get; set; }
        public eDotNetBarStyle Style { get; set; }

        public eLayoutType LayoutType
        {
            get { return layoutType; }
            set { layoutType = value; ItemsChanged(); }
        }

        public void BeginInit() { }
        public void EndInit() { ItemsChanged(); }

        void ItemsChanged()
        {
            if (layoutType != eLayoutType.DockContainer)
                foreach (BaseItem item in Items)
                {
                    Control view = item.GetView();
                    if (view != null && view.Parent != this) Controls.Add(view);
                }
            PerformLayout();
        }

        protected override void OnLayout(LayoutEventArgs e)
        {
            base.OnLayout(e);
            if (layoutType == eLayoutType.DockContainer)
            {
                foreach (Control c in Controls) c.Bounds = ClientRectangle;
                return;
            }
            int x = 1;
            foreach (BaseItem item in Items)
                if (item.View != null)
                {
                    int w = item.ViewWidth();
                    item.View.SetBounds(x, 1, w, Math.Max(ClientSize.Height - 2, 1));
                    x += w;
                }
        }
    }

    public class DocumentBaseContainer { }

    public class DocumentBarContainer : DocumentBaseContainer
    {
        public DocumentBarContainer(Bar bar, int width, int height)
        {
            Bar = bar;
            Size = new Size(width, height);
        }

        public Bar Bar { get; }
        public Size Size { get; }
    }

    public class DocumentDockContainer : DocumentBaseContainer
    {
        public DocumentDockContainer(DocumentBaseContainer[] documents, eOrientation orientation)
        {
            Documents = documents;
            Orientation = orientation;
        }

        public DocumentBaseContainer[] Documents { get; }
        public eOrientation Orientation { get; }
    }

    // A docked area holding bars, which fill it but for a 3 pixel edge towards the form's middle.
    public class DockSite : Panel
    {
        /// <summary>
        /// Stored only: every bar on the site gets the same rectangle, whereas DotNetBar's DockSite
        /// arranges its bars by this container's orientation and the sizes of its
        /// DocumentBarContainers.
        /// </summary>
        public DocumentDockContainer DocumentDockContainer { get; set; }

        protected override void OnLayout(LayoutEventArgs e)
        {
            base.OnLayout(e);
            // An X window is at least one pixel: an empty site of no size would show as a line.
            if (Controls.Count == 0 && (Width == 0 || Height == 0)) Visible = false;
            Rectangle r = ClientRectangle;
            if (Dock == DockStyle.Left) r.Width -= 3;
            else if (Dock == DockStyle.Right) { r.X += 3; r.Width -= 3; }
            foreach (Control c in Controls) c.Bounds = r;
        }
    }

    public class DotNetBarManager : Component
    {
        public DotNetBarManager(IContainer container) { container.Add(this); }

        public List<eShortcut> AutoDispatchShortcuts { get; } = new List<eShortcut>();
        public DockSite TopDockSite { get; set; }
        public DockSite BottomDockSite { get; set; }
        public DockSite LeftDockSite { get; set; }
        public DockSite RightDockSite { get; set; }
        public DockSite FillDockSite { get; set; }
        public DockSite ToolbarTopDockSite { get; set; }
        public DockSite ToolbarBottomDockSite { get; set; }
        public DockSite ToolbarLeftDockSite { get; set; }
        public DockSite ToolbarRightDockSite { get; set; }
        public string DefinitionName { get; set; }
        public bool EnableFullSizeDock { get; set; }
        public Form ParentForm { get; set; }
        public eDotNetBarStyle Style { get; set; }
    }

    // A panel that shows its Text (left, vertically centred), as NavigationPane's title does.
    public class PanelEx : Panel
    {
        public PanelEx() { ResizeRedraw = true; }

        public eDotNetBarStyle ColorSchemeStyle { get; set; }
        public ItemStyle Style { get; } = new ItemStyle();

        public override string Text
        {
            get { return base.Text; }
            set { base.Text = value; Invalidate(); }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (!string.IsNullOrEmpty(Text))
                TextRenderer.DrawText(e.Graphics, Text, Font, new Rectangle(Style.MarginLeft, 0, Width - Style.MarginLeft, Height),
                    ForeColor, TextFormatFlags.VerticalCenter | TextFormatFlags.Left | TextFormatFlags.EndEllipsis);
        }
    }

    public class PanelDockContainer : PanelEx { }

    // A panel with a title strip (TitleText) above its docked children.
    public class ExpandablePanel : PanelEx
    {
        const int TitleHeight = 26;
        string titleText;

        /// <summary>
        /// The title here is only drawn and has no expand button, so the panel never collapses;
        /// DotNetBar's ExpandablePanel collapses to its title when that button is clicked.
        /// </summary>
        public ExpandablePanel() { Padding = new Padding(0, TitleHeight, 0, 0); }

        public Color CanvasColor { get; set; }
        public ItemStyle TitleStyle { get; } = new ItemStyle();

        public string TitleText
        {
            get { return titleText; }
            set { titleText = value; Invalidate(); }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var title = new Rectangle(0, 0, Width, TitleHeight);
            e.Graphics.FillRectangle(SystemBrushes.ControlDark, title);
            ControlPaint.DrawBorder3D(e.Graphics, title, Border3DStyle.RaisedInner);
            TextRenderer.DrawText(e.Graphics, titleText, Font, title, SystemColors.ControlLightLight,
                TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
        }
    }

    public class NavigationPanePanel : PanelEx
    {
        ButtonItem parentItem;

        // The option button that shows this panel.
        public ButtonItem ParentItem
        {
            get { return parentItem; }
            set { parentItem = value; (Parent as NavigationPane)?.Sync(); }
        }
    }

    // Pages (NavigationPanePanel) under a title, switched by the option buttons stacked below them.
    public class NavigationPane : Panel
    {
        readonly Panel buttons = new Panel { Dock = DockStyle.Bottom };

        public NavigationPane()
        {
            Items = new ItemCollection<BaseItem>(ItemsChanged);
            TitlePanel = new PanelEx { Dock = DockStyle.Top, Height = 24 };
            buttons.Layout += (s, e) => StackButtons();
            Controls.Add(TitlePanel);
            Controls.Add(buttons);
        }

        public ItemCollection<BaseItem> Items { get; }
        public PanelEx TitlePanel { get; }
        public int ItemPaddingTop { get; set; }
        public int ItemPaddingBottom { get; set; }
        public eDotNetBarStyle Style { get; set; }

        public int NavigationBarHeight
        {
            get { return buttons.Height; }
            set { buttons.Height = value; }
        }

        // Title and buttons go behind the pages in z-order, so that they dock before the pages fill.
        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (e.Control is NavigationPanePanel)
            {
                TitlePanel.SendToBack();
                buttons.SendToBack();
                Sync();
            }
        }

        void ItemsChanged()
        {
            foreach (BaseItem item in Items)
            {
                Control view = item.GetView();
                if (view != null && view.Parent != buttons) buttons.Controls.Add(view);
            }
            buttons.PerformLayout();
            Sync();
        }

        void StackButtons()
        {
            int y = 0;
            foreach (ButtonItem item in Items.OfType<ButtonItem>())
                if (item.View != null)
                {
                    int h = Math.Max(item.Image?.Height ?? 0, Font.Height) + ItemPaddingTop + ItemPaddingBottom + 8;
                    item.View.SetBounds(0, y, buttons.ClientSize.Width, h);
                    y += h;
                }
        }

        // Brings the page of the checked button to the front and titles the pane with its text. The
        // pages stay visible: a grid bound while its page was hidden would make its columns anew
        // when first shown, losing the program's settings.
        internal void Sync()
        {
            ButtonItem on = Items.OfType<ButtonItem>().FirstOrDefault(b => b.Checked);
            Controls.OfType<NavigationPanePanel>().FirstOrDefault(page => on != null && page.ParentItem == on)?.BringToFront();
            if (on != null) TitlePanel.Text = on.Text;
        }
    }

    public class TabItem : BaseItem
    {
        Control attachedControl;

        public TabItem(IContainer container) { container.Add(this); }

        // The panel shown while this tab is selected.
        public Control AttachedControl
        {
            get { return attachedControl; }
            set { attachedControl = value; OnChanged(); }
        }
    }

    public class TabControlPanel : PanelEx
    {
        public TabItem TabItem { get; set; }
    }

    // A strip of tabs in the order of Tabs above the selected tab's AttachedControl.
    public class TabControl : Panel, ISupportInitialize
    {
        const int StripHeight = 26;
        int selectedTabIndex;

        public TabControl()
        {
            Tabs = new ItemCollection<TabItem>(TabsChanged);
            Padding = new Padding(0, StripHeight, 0, 0);
            ResizeRedraw = true;
        }

        public ItemCollection<TabItem> Tabs { get; }
        /// <summary>
        /// Stored only: tabs here cannot be dragged into a new order, as DotNetBar's TabControl
        /// lets the user do when this is true.
        /// </summary>
        public bool CanReorderTabs { get; set; }
        public Font SelectedTabFont { get; set; }
        public bool ShowFocusRectangle { get; set; }
        public eTabLayoutType TabLayoutType { get; set; }

        public int SelectedTabIndex
        {
            get { return selectedTabIndex; }
            set { selectedTabIndex = value; TabsChanged(); }
        }

        public void BeginInit() { }
        public void EndInit() { TabsChanged(); }

        void TabsChanged()
        {
            // Every panel stays visible, the selected one in front: a grid bound while its panel
            // was hidden would make its columns anew when first shown, losing the program's settings.
            if (selectedTabIndex >= 0 && selectedTabIndex < Tabs.Count && Tabs[selectedTabIndex].AttachedControl != null)
                Tabs[selectedTabIndex].AttachedControl.BringToFront();
            Invalidate();
        }

        Rectangle[] TabBounds()
        {
            var bounds = new Rectangle[Tabs.Count];
            int x = 2;
            for (int i = 0; i < bounds.Length; i++)
            {
                int w = TextRenderer.MeasureText(Tabs[i].Text ?? "", SelectedTabFont ?? Font).Width + 16;
                bounds[i] = new Rectangle(x, 3, w, StripHeight - 3);
                x += w;
            }
            return bounds;
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Rectangle[] bounds = TabBounds();
            for (int i = 0; i < bounds.Length; i++)
            {
                bool selected = i == selectedTabIndex;
                e.Graphics.FillRectangle(selected ? SystemBrushes.Window : SystemBrushes.ControlLight, bounds[i]);
                e.Graphics.DrawRectangle(SystemPens.ControlDark, bounds[i].X, bounds[i].Y, bounds[i].Width - 1, bounds[i].Height);
                TextRenderer.DrawText(e.Graphics, Tabs[i].Text, selected ? SelectedTabFont ?? Font : Font, bounds[i], ForeColor,
                    TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
            }
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            int i = Array.FindIndex(TabBounds(), r => r.Contains(e.Location));
            if (i >= 0) SelectedTabIndex = i;
        }
    }

    /// <summary>
    /// A plain Splitter in this stub: ExpandableControl is only stored, so clicking the splitter
    /// does not collapse or expand that control as DotNetBar's ExpandableSplitter does.
    /// </summary>
    public class ExpandableSplitter : Splitter
    {
        public Control ExpandableControl { get; set; }
        public Color BackColor2 { get; set; }
        public eColorSchemePart BackColorSchemePart { get; set; }
        public eColorSchemePart BackColor2SchemePart { get; set; }
        public Color ExpandFillColor { get; set; }
        public eColorSchemePart ExpandFillColorSchemePart { get; set; }
        public Color ExpandLineColor { get; set; }
        public eColorSchemePart ExpandLineColorSchemePart { get; set; }
        public Color GripDarkColor { get; set; }
        public eColorSchemePart GripDarkColorSchemePart { get; set; }
        public Color GripLightColor { get; set; }
        public eColorSchemePart GripLightColorSchemePart { get; set; }
        public Color HotBackColor { get; set; }
        public eColorSchemePart HotBackColorSchemePart { get; set; }
        public Color HotBackColor2 { get; set; }
        public eColorSchemePart HotBackColor2SchemePart { get; set; }
        public Color HotExpandFillColor { get; set; }
        public eColorSchemePart HotExpandFillColorSchemePart { get; set; }
        public Color HotExpandLineColor { get; set; }
        public eColorSchemePart HotExpandLineColorSchemePart { get; set; }
        public Color HotGripDarkColor { get; set; }
        public eColorSchemePart HotGripDarkColorSchemePart { get; set; }
        public Color HotGripLightColor { get; set; }
        public eColorSchemePart HotGripLightColorSchemePart { get; set; }
    }

    public class ButtonX : Button
    {
        public eHotTrackingStyle HotTrackingStyle { get; set; }
    }
}

namespace DevComponents.DotNetBar.Controls
{
    public class DataGridViewX : DataGridView
    {
        /// <summary>
        /// Stored only: no select-all sign is drawn in the grid's top-left corner, which
        /// DotNetBar's DataGridViewX shows while this is true.
        /// </summary>
        public bool SelectAllSignVisible { get; set; } = true;

        // Mono's grid makes its bound columns anew when its handle is made; a grid bound before
        // that (on a page not yet shown) keeps the headers, widths and hidden columns set for it.
        protected override void OnHandleCreated(EventArgs e)
        {
            var kept = Columns.Cast<DataGridViewColumn>().ToList();
            base.OnHandleCreated(e);
            foreach (DataGridViewColumn old in kept)
                if (Columns.Contains(old.Name) && Columns[old.Name] != old)
                {
                    Columns[old.Name].HeaderText = old.HeaderText;
                    Columns[old.Name].Visible = old.Visible;
                    Columns[old.Name].Width = old.Width;
                }
        }
    }

    public class TextBoxX : TextBox
    {
        public ElementStyle Border { get; } = new ElementStyle();
    }

    public class ComboBoxEx : ComboBox { }

    // A panel with its Text as a caption above its children.
    public class GroupPanel : Panel
    {
        public GroupPanel()
        {
            Padding = new Padding(3, 21, 3, 3);
            ResizeRedraw = true;
        }

        public Color CanvasColor { get; set; }
        public eDotNetBarStyle ColorSchemeStyle { get; set; }
        public ElementStyle Style { get; } = new ElementStyle();
        public eTitleImagePosition TitleImagePosition { get; set; }

        public override string Text
        {
            get { return base.Text; }
            set { base.Text = value; Invalidate(); }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1);
            TextRenderer.DrawText(e.Graphics, Text, Font, new Rectangle(0, 0, Width, Padding.Top), ForeColor,
                TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
        }
    }
}
