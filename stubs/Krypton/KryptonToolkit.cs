// Stand-in for the Krypton toolkit (ComponentFactory.Krypton.Toolkit), which no package registry
// serves. Written from SyroDex's callers alone: plain WinForms controls that show what the
// designers set, with palette objects that only hold their values (no theming engine).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace ComponentFactory.Krypton.Toolkit
{
    public enum PaletteModeManager { ProfessionalSystem, ProfessionalOffice2003, Office2007Blue, Office2007Silver, Office2007Black, Office2010Blue, Office2010Silver, Office2010Black, SparkleBlue, SparkleOrange, SparklePurple, Custom }
    public enum PaletteMode { Inherit, Global, ProfessionalSystem, ProfessionalOffice2003, Office2007Blue, Office2007Silver, Office2007Black, Office2010Blue, Office2010Silver, Office2010Black, SparkleBlue, SparkleOrange, SparklePurple, Custom }
    public enum PaletteButtonStyle { Inherit, Standalone, Alternate, LowProfile, BreadCrumb, ListItem, ButtonSpec, Cluster, Gallery, NavigatorStack, NavigatorOverflow, NavigatorMini, InputControl, FormClose, Custom1, Custom2, Custom3 }
    public enum PaletteButtonSpecStyle { Generic, Close, Context, ArrowLeft, ArrowRight, ArrowUp, ArrowDown, DropDown, PinVertical, PinHorizontal, FormClose, FormMin, FormMax, FormRestore, PendantClose, PendantMin, PendantRestore, WorkspaceMaximize, WorkspaceRestore, RibbonMinimize, RibbonExpand }
    public enum LabelStyle { NormalControl, BoldControl, ItalicControl, NormalPanel, BoldPanel, ItalicPanel, TitleControl, TitlePanel, SuperTip, ToolTip, KeyTip, Custom1, Custom2, Custom3 }
    public enum ButtonEnabled { Container, True, False }
    public enum HeaderStyle { Primary, Secondary, DockInactive, DockActive, Form, Calendar, Custom1, Custom2 }
    public enum PaletteColorStyle { Inherit, Solid, Switch25, Switch33, Switch50, Switch90, Linear, LinearShadow, Sigma, HalfCut, QuarterPhase, OneNote, Rounded, GlassSwitch, GlassFade, GlassNormalFull, GlassTrackingFull, GlassPressedFull, GlassCheckedFull, GlassCheckedTrackingFull, GlassNormalStump, GlassTrackingStump, GlassPressedStump, GlassCheckedStump, GlassCheckedTrackingStump, GlassThreeEdge, GlassNormalSimple, GlassTrackingSimple, GlassPressedSimple, GlassCheckedSimple, GlassCheckedTrackingSimple, GlassCenter, GlassBottom, GlassFade2, ExpertTracking, ExpertPressed, ExpertChecked, ExpertCheckedTracking, ExpertSquareHighlight, ExpertSquareHighlight2, Dashed, RoundedTopLeftWhite, RoundedTopLight, RoundedTopLightWhite, LinearVertical, Custom }
    public enum InheritBool { Inherit, True, False }
    public enum PaletteRelativeAlign { Inherit, Near, Center, Far }
    public enum PaletteRelativeEdgeAlign { Inherit, Near, Far }
    public enum PaletteImageEffect { Inherit, Normal, Disabled, GrayScale, GrayScaleRed, GrayScaleGreen, GrayScaleBlue, Light, LightLight, Dark, DarkDark, Inverted }
    [Flags] public enum PaletteDrawBorders { None = 0, Top = 1, Bottom = 2, Left = 4, Right = 8, All = 15, Inherit = 16 }
    public enum PaletteBackStyle { ButtonStandalone }
    public enum KryptonLinkBehavior { AlwaysUnderline, HoverUnderline, NeverUnderline }

    // Palette values: each object only keeps what the designers set on it.
    public class PaletteBack { public Color Color1 { get; set; } public PaletteColorStyle ColorStyle { get; set; } }
    public class PaletteBorder { public int Rounding { get; set; } public int Width { get; set; } public PaletteDrawBorders DrawBorders { get; set; } }
    public class PaletteContentText { public Font Font { get; set; } public Color Color1 { get; set; } public PaletteRelativeAlign TextH { get; set; } public PaletteRelativeAlign TextV { get; set; } }
    public class PaletteImage { public PaletteImageEffect Effect { get; set; } public PaletteRelativeAlign ImageH { get; set; } }
    public class PaletteContent
    {
        public Padding Padding { get; set; }
        public InheritBool DrawFocus { get; set; }
        public Font Font { get; set; }
        public PaletteContentText ShortText { get; } = new PaletteContentText();
        public PaletteImage Image { get; } = new PaletteImage();
    }
    public class PaletteState
    {
        private PaletteState headerPrimary;
        public PaletteBack Back { get; } = new PaletteBack();
        public PaletteBorder Border { get; } = new PaletteBorder();
        public PaletteContent Content { get; } = new PaletteContent();
        public PaletteContent ItemTextStandard { get; } = new PaletteContent();
        public PaletteContentText ShortText { get; } = new PaletteContentText();
        public PaletteState HeaderPrimary => headerPrimary ??= new PaletteState();
        public Font Font { get; set; }
        public Color Color1 { get; set; }
        public InheritBool DrawFocus { get; set; }
    }

    /// <summary>Text, heading and image values that write through to the owning control.</summary>
    public class ControlValues
    {
        private readonly Control owner;
        private readonly Action<Image> showImage;
        private Image image;
        private string description = string.Empty;
        internal Action Changed;
        internal ControlValues(Control owner, Action<Image> showImage = null) { this.owner = owner; this.showImage = showImage; }
        public string Text { get => owner.Text; set => owner.Text = value; }
        public string Heading { get => owner.Text; set => owner.Text = value; }
        public string Description { get => description; set { description = value ?? string.Empty; Changed?.Invoke(); } }
        public Image Image { get => image; set { image = value; showImage?.Invoke(value); } }
    }

    public class KryptonManager : Component
    {
        public KryptonManager() { }
        public KryptonManager(IContainer container) { container?.Add(this); }
        public PaletteModeManager GlobalPaletteMode { get; set; }
    }

    public class KryptonButton : Button
    {
        public KryptonButton() { Values = new ControlValues(this, img => { Image = img; ImageAlign = ContentAlignment.MiddleLeft; TextImageRelation = TextImageRelation.ImageBeforeText; }); }
        public ControlValues Values { get; }
        /// <summary>
        /// Raises Click on a shown button, as a click does. Mono disables the owner of a modal dialog while
        /// Windows leaves it enabled, so the enabled state of the form is not asked.
        /// </summary>
        public new void PerformClick() { if (Visible) OnClick(EventArgs.Empty); }
        public PaletteState StateNormal { get; } = new PaletteState();
        public PaletteState StatePressed { get; } = new PaletteState();
        public PaletteState StateTracking { get; } = new PaletteState();
        public PaletteState OverrideDefault { get; } = new PaletteState();
        public PaletteState OverrideFocus { get; } = new PaletteState();
    }

    public class KryptonLabel : Label
    {
        public KryptonLabel() { AutoSize = true; Values = new ControlValues(this, img => Image = img); }
        public ControlValues Values { get; }
        public PaletteMode PaletteMode { get; set; }
        public PaletteState StateNormal { get; } = new PaletteState();
    }

    public class KryptonWrapLabel : Label
    {
        public PaletteState StateNormal { get; } = new PaletteState();
    }

    public class KryptonLinkLabel : LinkLabel
    {
        public KryptonLinkLabel() { AutoSize = true; Values = new ControlValues(this); }
        public ControlValues Values { get; }
        public PaletteMode PaletteMode { get; set; }
        public new KryptonLinkBehavior LinkBehavior
        {
            get => (KryptonLinkBehavior)(int)base.LinkBehavior - 1;
            set => base.LinkBehavior = (LinkBehavior)((int)value + 1);
        }
        public PaletteState StateNormal { get; } = new PaletteState();
        public PaletteState OverrideFocus { get; } = new PaletteState();
        public PaletteState OverrideNotVisited { get; } = new PaletteState();
        public PaletteState OverridePressed { get; } = new PaletteState();
    }

    public class KryptonPanel : Panel, ISupportInitialize
    {
        public PaletteBackStyle PanelBackStyle { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>The inner panel of a group or header group, which holds the child controls.</summary>
    public class KryptonGroupPanel : Panel, ISupportInitialize
    {
        public KryptonGroupPanel() { Dock = DockStyle.Fill; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class KryptonGroup : Panel, ISupportInitialize
    {
        public KryptonGroup() { Controls.Add(Panel); }
        public KryptonGroupPanel Panel { get; } = new KryptonGroupPanel();
        /// <summary>Sizes the panel at once, even while layout is suspended, so that its children anchor to its real size.</summary>
        protected override void OnSizeChanged(EventArgs e) { Panel.Size = ClientSize; base.OnSizeChanged(e); }
        public PaletteBackStyle GroupBackStyle { get; set; }
        public PaletteState StateNormal { get; } = new PaletteState();
        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A one-pixel line in StateNormal.Color1.</summary>
    public class KryptonBorderEdge : Control
    {
        public PaletteState StateNormal { get; } = new PaletteState();
        protected override void OnPaint(PaintEventArgs e)
        {
            var color = StateNormal.Color1.IsEmpty ? SystemColors.ControlDark : StateNormal.Color1;
            using (var brush = new SolidBrush(color)) e.Graphics.FillRectangle(brush, ClientRectangle);
        }
    }

    /// <summary>A text box that shows its ButtonSpecs as small buttons on its right.</summary>
    public class KryptonTextBox : Panel
    {
        private readonly TextBox box = new TextBox { Dock = DockStyle.Fill, BorderStyle = BorderStyle.FixedSingle };
        private readonly FlowLayoutPanel strip = new FlowLayoutPanel { Dock = DockStyle.Right, AutoSize = true, WrapContents = false, FlowDirection = FlowDirection.RightToLeft, Padding = Padding.Empty, Margin = Padding.Empty };
        public KryptonTextBox()
        {
            Controls.Add(box);
            Controls.Add(strip);
            ButtonSpecs = new ButtonSpecCollection(spec => spec.AttachTo(strip, 22));
            box.TextChanged += (s, e) => OnTextChanged(e);
        }
        public ButtonSpecCollection ButtonSpecs { get; }
        public override string Text { get => box.Text; set => box.Text = value; }
        public AutoCompleteMode AutoCompleteMode { get => box.AutoCompleteMode; set => box.AutoCompleteMode = value; }
        public AutoCompleteSource AutoCompleteSource { get => box.AutoCompleteSource; set => box.AutoCompleteSource = value; }
        public int MaxLength { get => box.MaxLength; set => box.MaxLength = value == 0 ? 32767 : value; }
        public bool Multiline { get => box.Multiline; set => box.Multiline = value; }
        public bool ReadOnly { get => box.ReadOnly; set => box.ReadOnly = value; }
        public ScrollBars ScrollBars { get => box.ScrollBars; set => box.ScrollBars = value; }
        public bool WordWrap { get => box.WordWrap; set => box.WordWrap = value; }
        public PaletteMode PaletteMode { get; set; }
        public PaletteState StateNormal { get; } = new PaletteState();
        public PaletteState StateActive { get; } = new PaletteState();
        public new bool Focus() => box.Focus();
    }

    /// <summary>A heading (with description and image) and its ButtonSpecs as buttons on the right.</summary>
    public class KryptonHeader : Panel
    {
        private readonly Label heading = new Label { Dock = DockStyle.Fill, TextAlign = ContentAlignment.MiddleLeft, ImageAlign = ContentAlignment.MiddleLeft, AutoEllipsis = true };
        private readonly FlowLayoutPanel strip = new FlowLayoutPanel { Dock = DockStyle.Right, AutoSize = true, WrapContents = false, FlowDirection = FlowDirection.RightToLeft };
        public KryptonHeader()
        {
            BackColor = SystemColors.ControlLight;
            Controls.Add(heading);
            Controls.Add(strip);
            Values = new ControlValues(this, img => { heading.Image = img; heading.Padding = new Padding(img == null ? 0 : img.Width + 4, 0, 0, 0); });
            Values.Changed = ShowHeading;
            ButtonSpecs = new ButtonSpecCollection(spec => spec.AttachTo(strip, 26));
        }
        public ControlValues Values { get; }
        public ButtonSpecCollection ButtonSpecs { get; }
        public bool AllowButtonSpecToolTips { get; set; }
        public HeaderStyle HeaderStyle { get; set; }
        public PaletteMode PaletteMode { get; set; }
        public PaletteState StateNormal { get; } = new PaletteState();
        protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); ShowHeading(); }
        private void ShowHeading()
        {
            heading.Text = string.IsNullOrEmpty(Values.Description) ? Text : Text + "  " + Values.Description;
            if (StateNormal.Content.ShortText.Font != null) heading.Font = StateNormal.Content.ShortText.Font;
        }
    }

    /// <summary>A header strip with its heading and ButtonSpecs, and below it a Panel for the child controls.</summary>
    public class KryptonHeaderGroup : Panel, ISupportInitialize
    {
        private readonly KryptonHeader header = new KryptonHeader { Dock = DockStyle.Top, Height = 28 };
        public KryptonHeaderGroup()
        {
            Panel.Dock = DockStyle.None;
            Controls.Add(Panel);
            Controls.Add(header);
            ButtonSpecs = header.ButtonSpecs;
        }
        public KryptonGroupPanel Panel { get; } = new KryptonGroupPanel();
        /// <summary>
        /// Sizes the panel at once, even while layout is suspended, so that its children anchor to its real size.
        /// Folded to its header, the panel keeps its size below the header, out of view: Mono's ListView shrunk
        /// to no height shows no items when it grows again.
        /// </summary>
        protected override void OnSizeChanged(EventArgs e)
        {
            Panel.Bounds = new Rectangle(0, header.Height, ClientSize.Width, ClientSize.Height > header.Height ? ClientSize.Height - header.Height : Panel.Height);
            base.OnSizeChanged(e);
        }
        public ControlValues ValuesPrimary => header.Values;
        public ButtonSpecCollection ButtonSpecs { get; }
        public bool AllowButtonSpecToolTips { get; set; }
        public bool AutoCollapseArrow { get; set; }
        public HeaderStyle HeaderStylePrimary { get; set; }
        public bool HeaderVisibleSecondary { get; set; }
        public PaletteState StateNormal { get; } = new PaletteState();
        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>The ButtonSpecs of a control; each added spec is shown at once on its owner.</summary>
    public class ButtonSpecCollection : List<ButtonSpecAny>
    {
        private readonly Action<ButtonSpecAny> attach;
        internal ButtonSpecCollection(Action<ButtonSpecAny> attach) { this.attach = attach; }
        public new void Add(ButtonSpecAny spec) { base.Add(spec); attach(spec); }
        public void AddRange(ButtonSpecAny[] specs) { foreach (var spec in specs) Add(spec); }
    }

    /// <summary>A button on its owner control. Text, Image, Visible, Enabled and Type stay live.</summary>
    public class ButtonSpecAny : Component
    {
        private static readonly ToolTip Tips = new ToolTip();
        private Button button;
        private string text = string.Empty;
        private Image image;
        private bool visible = true;
        private ButtonEnabled enabled = ButtonEnabled.Container;
        private PaletteButtonSpecStyle type;
        private string toolTipBody = string.Empty, toolTipTitle = string.Empty;

        public event EventHandler Click;
        public string Text { get => text; set { text = value ?? string.Empty; Refresh(); } }
        public Image Image { get => image; set { image = value; Refresh(); } }
        public bool Visible { get => visible; set { visible = value; Refresh(); } }
        public ButtonEnabled Enabled { get => enabled; set { enabled = value; Refresh(); } }
        public PaletteButtonSpecStyle Type { get => type; set { type = value; Refresh(); } }
        public string ToolTipBody { get => toolTipBody; set { toolTipBody = value ?? string.Empty; Refresh(); } }
        public string ToolTipTitle { get => toolTipTitle; set { toolTipTitle = value ?? string.Empty; Refresh(); } }
        public LabelStyle ToolTipStyle { get; set; }
        public string UniqueName { get; set; }
        public PaletteButtonStyle Style { get; set; }
        public PaletteRelativeEdgeAlign Edge { get; set; }
        public ContextMenuStrip ContextMenuStrip { get; set; }
        public KryptonContextMenu KryptonContextMenu { get; set; }

        /// <summary>Raises Click while the spec is enabled, as a user's click on the button does (menus open only on a real click).</summary>
        public void PerformClick() { if (enabled != ButtonEnabled.False) Click?.Invoke(this, EventArgs.Empty); }

        internal void AttachTo(Control host, int height)
        {
            button = new Button { AutoSize = true, AutoSizeMode = AutoSizeMode.GrowAndShrink, AutoEllipsis = true, Height = height, MinimumSize = new Size(height, height), MaximumSize = new Size(110, height), FlatStyle = FlatStyle.Flat, Margin = Padding.Empty, Padding = Padding.Empty };
            button.FlatAppearance.BorderSize = 0;
            button.Click += (s, e) => OnButtonClick();
            host.Controls.Add(button);
            Refresh();
        }

        private void OnButtonClick()
        {
            var below = new Point(0, button.Height);
            if (ContextMenuStrip != null) ContextMenuStrip.Show(button, below);
            else if (KryptonContextMenu != null) KryptonContextMenu.Show(button, below);
            PerformClick();
        }

        private void Refresh()
        {
            if (button == null) return;
            string glyph = type == PaletteButtonSpecStyle.RibbonMinimize ? "\u25B2" : type == PaletteButtonSpecStyle.RibbonExpand ? "\u25BC" : type == PaletteButtonSpecStyle.DropDown ? "\u25BE" : string.Empty;
            button.Text = text.Length == 0 ? glyph : text;
            button.Image = image;
            button.TextImageRelation = TextImageRelation.ImageBeforeText;
            button.Visible = visible;
            button.Enabled = enabled != ButtonEnabled.False;
            Tips.SetToolTip(button, (toolTipTitle + " " + toolTipBody).Trim());
        }
    }

    public class ButtonSpecHeaderGroup : ButtonSpecAny { }

    public abstract class KryptonContextMenuItemBase : Component
    {
        internal abstract IEnumerable<ToolStripItem> Build();
    }

    public class KryptonContextMenuCollection : List<KryptonContextMenuItemBase>
    {
        public void AddRange(KryptonContextMenuItemBase[] items) => base.AddRange(items);
    }

    public class KryptonContextMenuHeading : KryptonContextMenuItemBase
    {
        public string Text { get; set; } = string.Empty;
        public string ExtraText { get; set; } = string.Empty;
        internal override IEnumerable<ToolStripItem> Build()
        {
            yield return new ToolStripLabel(Text) { Font = new Font(SystemFonts.MenuFont, FontStyle.Bold) };
        }
    }

    public class KryptonContextMenuSeparator : KryptonContextMenuItemBase
    {
        internal override IEnumerable<ToolStripItem> Build() { yield return new ToolStripSeparator(); }
    }

    public class KryptonContextMenuItem : KryptonContextMenuItemBase
    {
        public string Text { get; set; } = string.Empty;
        public event EventHandler Click;
        public void PerformClick() => Click?.Invoke(this, EventArgs.Empty);
        internal override IEnumerable<ToolStripItem> Build()
        {
            var item = new ToolStripMenuItem(Text);
            item.Click += (s, e) => PerformClick();
            yield return item;
        }
    }

    public class KryptonContextMenuItems : KryptonContextMenuItemBase
    {
        public KryptonContextMenuCollection Items { get; } = new KryptonContextMenuCollection();
        internal override IEnumerable<ToolStripItem> Build()
        {
            foreach (var child in Items) foreach (var item in child.Build()) yield return item;
        }
    }

    /// <summary>Opens its heading, item groups and separators as a menu.</summary>
    public class KryptonContextMenu : Component
    {
        public KryptonContextMenuCollection Items { get; } = new KryptonContextMenuCollection();
        public PaletteState StateNormal { get; } = new PaletteState();
        public object Tag { get; set; }

        public void Show(Control control, Point location)
        {
            var menu = new ContextMenuStrip();
            foreach (var child in Items) foreach (var item in child.Build()) menu.Items.Add(item);
            menu.Closed += (s, e) => control.BeginInvoke(new Action(menu.Dispose));
            menu.Show(control, location);
        }
    }
}
