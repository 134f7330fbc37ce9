// Stand-in for ComponentOne C1Command (not available here): a docking tab that switches its pages,
// a context menu with command links and the command holder, on Windows Forms bases.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Win.C1Command
{
	public enum TabStyleEnum { Default, Classic, Office2003, Office2007, Rounded, RoundedAtTop, Sloping, WindowsXP, VisualStudio2008, Office2010 }
	public enum TabSizeModeEnum { Default, Fit, FillToEnd, Fixed }

	public class SelectedIndexChangingEventArgs : CancelEventArgs
	{
		public SelectedIndexChangingEventArgs(int newIndex) { NewIndex = newIndex; }
		public int NewIndex { get; private set; }
	}
	public class MeasureTabEventArgs : EventArgs
	{
		public MeasureTabEventArgs(C1DockingTabPage page, Graphics g, int width) { TabPage = page; Graphics = g; Width = width; }
		public C1DockingTabPage TabPage { get; private set; }
		public Graphics Graphics { get; private set; }
		public int Width { get; set; }
	}
	public delegate void SelectedIndexChangingEventHandler(object sender, SelectedIndexChangingEventArgs e);
	public delegate void MeasureTabEventHandler(object sender, MeasureTabEventArgs e);

	public class C1DockingTabPage : Panel
	{
		private bool _tabVisible = true;
		public Color TabBackColor { get; set; } = Color.Empty;
		public Color TabBackColorSelected { get; set; } = Color.Empty;
		public Color TabForeColor { get; set; } = Color.Empty;
		public Image Image { get; set; }
		public string ToolTipText { get; set; }
		public bool TabVisible { get { return _tabVisible; } set { _tabVisible = value; var t = Parent as C1DockingTab; if (t != null) t.LayoutPages(); } }
		public int TabIndexInParent { get { var t = Parent as C1DockingTab; return t == null ? -1 : t.TabPages.IndexOf(this); } }
		protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); if (Parent != null) Parent.Invalidate(); }
	}

	public class C1DockingTabPageCollection : IEnumerable
	{
		internal readonly List<C1DockingTabPage> list = new List<C1DockingTabPage>();
		internal C1DockingTab owner;
		public void Add(C1DockingTabPage p) { owner.Controls.Add(p); }
		public void Remove(C1DockingTabPage p) { owner.Controls.Remove(p); }
		public int Count { get { return list.Count; } }
		public C1DockingTabPage this[int i] { get { return list[i]; } }
		public int IndexOf(C1DockingTabPage p) { return list.IndexOf(p); }
		public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
	}

	public class C1DockingTab : Control, ISupportInitialize
	{
		private int _selected = -1;
		private readonly List<Rectangle> _tabRects = new List<Rectangle>();
		public C1DockingTab()
		{
			SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint | ControlStyles.ResizeRedraw, true);
			TabPages = new C1DockingTabPageCollection { owner = this };
		}
		internal C1DockingTabPageCollection TabPages { get; private set; }
		public C1DockingTabPageCollection Tabs { get { return TabPages; } }
		public bool AcceptsCtrlTab { get; set; }
		public bool Animate { get; set; }
		public int Indent { get; set; }
		public int TabAreaSpacing { get; set; }
		public bool TabsCanFocus { get; set; }
		public int TabsSpacing { get; set; }
		public bool SelectedTabBold { get; set; }
		public TabStyleEnum TabStyle { get; set; }
		public bool KeepClosedPages { get; set; }
		public bool ShowTabs { get { return _showTabs; } set { _showTabs = value; LayoutPages(); } }
		private bool _showTabs = true;
		public int CaptionHeight { get; set; }
		public Size ItemSize { get; set; } = new Size(0, 22);
		public bool ShowScrollButtons { get; set; }
		public TabSizeModeEnum TabSizeMode { get; set; }
		public TabAlignment Alignment { get; set; }
		public new Point Padding { get; set; } = new Point(6, 3);
		public BorderStyle BorderStyle { get { return _border; } set { _border = value; Invalidate(); } }
		private BorderStyle _border;
		public event SelectedIndexChangingEventHandler SelectedIndexChanging;
		public event EventHandler SelectedIndexChanged, SelectedTabChanged;
		public event MeasureTabEventHandler MeasureTab;
		public void BeginInit() { }
		public void EndInit() { LayoutPages(); }

		public int SelectedIndex
		{
			get { return _selected; }
			set
			{
				if (value < -1 || value >= TabPages.Count || value == _selected) return;
				if (SelectedIndexChanging != null && IsHandleCreated) { var a = new SelectedIndexChangingEventArgs(value); SelectedIndexChanging(this, a); if (a.Cancel) return; }
				_selected = value;
				LayoutPages();
				if (SelectedIndexChanged != null) SelectedIndexChanged(this, EventArgs.Empty);
				if (SelectedTabChanged != null) SelectedTabChanged(this, EventArgs.Empty);
			}
		}
		public C1DockingTabPage SelectedTab
		{
			get { return _selected >= 0 && _selected < TabPages.Count ? TabPages[_selected] : null; }
			set { SelectedIndex = TabPages.IndexOf(value); }
		}
		protected override void OnControlAdded(ControlEventArgs e)
		{
			base.OnControlAdded(e);
			var p = e.Control as C1DockingTabPage;
			if (p == null) return;
			TabPages.list.Add(p);
			if (_selected < 0) _selected = 0;
			LayoutPages();
		}
		protected override void OnControlRemoved(ControlEventArgs e)
		{
			base.OnControlRemoved(e);
			var p = e.Control as C1DockingTabPage;
			if (p == null) return;
			TabPages.list.Remove(p);
			if (_selected >= TabPages.Count) _selected = TabPages.Count - 1;
			LayoutPages();
		}
		private int TabHeight { get { return _showTabs ? Math.Max(ItemSize.Height, Font.Height + 2 * Padding.Y) : 0; } }
		internal void LayoutPages()
		{
			PlacePages();
			for (int i = 0; i < TabPages.Count; i++) TabPages[i].Visible = i == _selected;
			Invalidate();
		}
		private void PlacePages()
		{
			var area = Rectangle.FromLTRB(0, TabHeight, Width, Height);
			foreach (C1DockingTabPage p in TabPages) if (p.Bounds != area) p.Bounds = area;
		}
		protected override void OnLayout(LayoutEventArgs levent) { base.OnLayout(levent); PlacePages(); }
		protected override void OnSizeChanged(EventArgs e) { base.OnSizeChanged(e); LayoutPages(); }
		protected override void OnPaint(PaintEventArgs e)
		{
			var g = e.Graphics; g.Clear(BackColor); _tabRects.Clear();
			if (!_showTabs) return;
			int x = Indent, h = TabHeight;
			for (int i = 0; i < TabPages.Count; i++)
			{
				var p = TabPages[i];
				if (!p.TabVisible) { _tabRects.Add(Rectangle.Empty); continue; }
				var font = (i == _selected && SelectedTabBold) ? new Font(Font, FontStyle.Bold) : Font;
				int w = TextRenderer.MeasureText(g, p.Text ?? "", font).Width + 2 * Padding.X;
				if (ItemSize.Width > 0 && TabSizeMode == TabSizeModeEnum.Fixed) w = ItemSize.Width;
				if (MeasureTab != null) { var a = new MeasureTabEventArgs(p, g, w); MeasureTab(this, a); w = a.Width; }
				var rc = new Rectangle(x, 0, w, h); _tabRects.Add(rc);
				var back = i == _selected ? (p.TabBackColorSelected.IsEmpty ? SystemColors.Window : p.TabBackColorSelected) : (p.TabBackColor.IsEmpty ? SystemColors.Control : p.TabBackColor);
				using (var b = new SolidBrush(back)) g.FillRectangle(b, rc);
				g.DrawRectangle(SystemPens.ControlDark, rc.X, rc.Y, rc.Width - 1, rc.Height - 1);
				TextRenderer.DrawText(g, p.Text ?? "", font, rc, p.TabForeColor.IsEmpty ? ForeColor : p.TabForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.NoPrefix);
				if (!ReferenceEquals(font, Font)) font.Dispose();
				x += w + TabsSpacing;
			}
			g.DrawLine(SystemPens.ControlDark, 0, h - 1, Width, h - 1);
			if (_border != BorderStyle.None) g.DrawRectangle(SystemPens.ControlDark, 0, h - 1, Width - 1, Height - h);
		}
		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			for (int i = 0; i < _tabRects.Count; i++) if (_tabRects[i].Contains(e.Location)) { SelectedIndex = i; break; }
		}
		protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
		{
			if (AcceptsCtrlTab && (keyData == (Keys.Control | Keys.Tab) || keyData == (Keys.Control | Keys.Shift | Keys.Tab)) && TabPages.Count > 0)
			{
				int step = (keyData & Keys.Shift) != 0 ? -1 : 1;
				SelectedIndex = (_selected + step + TabPages.Count) % TabPages.Count;
				return true;
			}
			return base.ProcessCmdKey(ref msg, keyData);
		}
	}

	public class C1Command : Component
	{
		private bool _enabled = true;
		public string Text { get; set; }
		public bool Enabled { get { return _enabled; } set { _enabled = value; if (Item != null) Item.Enabled = value; } }
		internal ToolStripMenuItem Item;
		public event EventHandler Click;
		internal void OnClick() { if (Click != null) Click(this, EventArgs.Empty); }
	}
	public class C1CommandLink
	{
		public C1CommandLink() { }
		public C1CommandLink(C1Command command) { Command = command; }
		public C1Command Command { get; set; }
		public string Text { get; set; }
	}
	public class C1CommandLinks : IEnumerable
	{
		private readonly List<C1CommandLink> _list = new List<C1CommandLink>();
		public int Count { get { return _list.Count; } }
		public C1CommandLink this[int i] { get { return _list[i]; } }
		public int Add(C1CommandLink l) { _list.Add(l); return _list.Count - 1; }
		public IEnumerator GetEnumerator() { return _list.GetEnumerator(); }
	}
	public class C1ContextMenu : C1Command
	{
		public C1ContextMenu() { CommandLinks = new C1CommandLinks(); }
		public C1CommandLinks CommandLinks { get; private set; }
		public void ShowContextMenu(Control control, Point pos)
		{
			var menu = new ContextMenuStrip();
			foreach (C1CommandLink l in CommandLinks)
			{
				var cmd = l.Command; if (cmd == null) continue;
				var item = new ToolStripMenuItem(l.Text ?? cmd.Text) { Enabled = cmd.Enabled };
				cmd.Item = item; item.Click += (s, e) => cmd.OnClick();
				menu.Items.Add(item);
			}
			menu.Show(control, pos);
		}
	}
	public class C1CommandHolder : Component, ISupportInitialize
	{
		public C1CommandHolder() { }
		public C1CommandHolder(IContainer container) { if (container != null) container.Add(this); }
		public Form Owner { get; set; }
		public void BeginInit() { }
		public void EndInit() { }
		public static C1CommandHolder CreateCommandHolder(Form form) { return new C1CommandHolder { Owner = form }; }
	}
	public class C1CommandDockHelper
	{
	}
}
