// Stand-in for ComponentOne C1Preview (not available here): a preview pane and a preview control with tool bars
// that show the pages of a PrintDocument or a list of page images, and a print manager.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Reflection;
using System.Windows.Forms;

namespace C1.Win.C1Preview
{
	[Flags]
	public enum C1PreviewActionFlags { None = 0, Open = 1, PageSetup = 2, Print = 4, Close = 8, SwitchReflow = 16, Search = 32, HandTool = 64, Save = 128, ZoomIn = 256, ZoomOut = 512, Zoom = 1024, All = 2047 }
	[Flags] public enum HideMarginsFlags { None = 0, Screen = 1, Print = 2 }
	public enum ZoomModeEnum { Custom, ActualSize, PageWidth, WholePage }
	public enum MouseModeEnum { Hand, Select, LassoSelect, Zoom }
	[Flags] public enum ShowRulersFlags { None = 0, Horizontal = 1, Vertical = 2 }
	public enum HistorySavedActionsEnum { None, All }

	public class PreviewPrintEventArgs : CancelEventArgs { }
	public delegate void PreviewPrintEventHandler(object sender, PreviewPrintEventArgs e);

	public class HistoryOptions { public HistorySavedActionsEnum SavedActions { get; set; } }

	internal static class PageDocuments
	{
		// A PrintDocument for what a preview may be given: a PrintDocument itself, or a list of page images.
		internal static PrintDocument ToPrintDocument(object document)
		{
			var pd = document as PrintDocument;
			if (pd != null || document == null) return pd;
			var pages = new ArrayList(); foreach (var o in (IEnumerable)document) pages.Add(o);
			var doc = new PrintDocument(); int index = 0;
			doc.BeginPrint += (s, e) => index = 0;
			doc.PrintPage += (s, e) =>
			{
				var img = index < pages.Count ? pages[index] as Image : null;
				if (img != null) C1.C1Report.PageImages.Draw(e.Graphics, img, e.PageBounds);
				index++; e.HasMorePages = index < pages.Count;
			};
			return doc;
		}

		// The pages of a document as images: a PrintDocument's pages are drawn through its own page events onto
		// bitmaps (100 dots per inch, so its hundredths of an inch are pixels), without a printer.
		internal static List<Image> RenderPages(object document)
		{
			var list = new List<Image>();
			if (document == null) return list;
			var pd = document as PrintDocument;
			if (pd == null)
			{
				foreach (var o in (IEnumerable)document)
				{
					var img = o as Image; if (img == null) continue;
					var bmp = new Bitmap(Math.Max(1, img.Width), Math.Max(1, img.Height)); bmp.SetResolution(100, 100);
					using (var g = Graphics.FromImage(bmp)) { g.Clear(Color.White); C1.C1Report.PageImages.Draw(g, img, new RectangleF(0, 0, bmp.Width, bmp.Height)); }
					list.Add(bmp);
				}
				return list;
			}
			var size = new Size(827, 1169); var page = pd.DefaultPageSettings;
			try { size = page.Bounds.Size; } catch (Exception) { try { if (page.Landscape) size = new Size(size.Height, size.Width); } catch (Exception) { } }
			const BindingFlags f = BindingFlags.NonPublic | BindingFlags.Instance;
			Action<string, object> call = (name, arg) =>
			{
				try { typeof(PrintDocument).GetMethod(name, f).Invoke(pd, new[] { arg }); }
				catch (TargetInvocationException ex) { throw ex.InnerException; }
			};
			var pe = new PrintEventArgs();
			call("OnBeginPrint", pe);
			if (pe.Cancel) return list;
			try
			{
				for (int i = 0; i < 10000; i++)
				{
					var bmp = new Bitmap(size.Width, size.Height); bmp.SetResolution(100, 100);
					PrintPageEventArgs ppe;
					using (var g = Graphics.FromImage(bmp))
					{
						g.Clear(Color.White);
						ppe = new PrintPageEventArgs(g, new Rectangle(100, 100, size.Width - 200, size.Height - 200), new Rectangle(Point.Empty, size), page);
						call("OnPrintPage", ppe);
					}
					list.Add(bmp);
					if (ppe.Cancel || !ppe.HasMorePages) break;
				}
			}
			finally { call("OnEndPrint", pe); }
			return list;
		}
	}

	public class C1PreviewPane : ScrollableControl, ISupportInitialize
	{
		private object _document;
		private List<Image> _pages = new List<Image>();
		private double _zoom = 1;
		private const int Gap = 10;
		public C1PreviewPane()
		{
			SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint | ControlStyles.ResizeRedraw, true);
			AutoScroll = true; BackColor = SystemColors.AppWorkspace;
			HistoryOptions = new HistoryOptions();
		}
		public object Document
		{
			get { return _document; }
			set { _document = value; Busy = true; try { _pages = PageDocuments.RenderPages(value); } finally { Busy = false; } UpdateLayout(); }
		}
		public bool Busy { get; private set; }
		public int PageCount { get { return _pages.Count; } }
		public bool Continuous { get; set; } = true;
		public bool HandleKeyboard { get; set; }
		public bool IntegrateExternalTools { get; set; }
		public HideMarginsFlags HideMargins { get; set; }
		public HideMarginsFlags HideMarginsState { get; set; }
		public HistoryOptions HistoryOptions { get; private set; }
		public double MaxZoomFactor { get; set; } = 10;
		public double MinZoomFactor { get; set; } = 0.1;
		public MouseModeEnum MouseMode { get; set; }
		public ShowRulersFlags ShowRulers { get; set; }
		public Size SidesPadding { get; set; } = new Size(Gap, Gap);
		public float[] ZoomSteps { get; set; }
		public PointF PreviewScrollPosition { get { return new PointF(-AutoScrollPosition.X, -AutoScrollPosition.Y); } set { AutoScrollPosition = Point.Round(value); } }
		public int StartPage
		{
			get { int y = -AutoScrollPosition.Y, top = SidesPadding.Height; for (int i = 0; i < _pages.Count; i++) { top += PageSize(i).Height + Gap; if (top > y) return i; } return 0; }
			set { int i = Math.Max(0, Math.Min(value, _pages.Count - 1)), top = SidesPadding.Height; for (int k = 0; k < i; k++) top += PageSize(k).Height + Gap; AutoScrollPosition = new Point(-AutoScrollPosition.X, top); Invalidate(); }
		}
		public double ZoomFactor
		{
			get { return _zoom; }
			set { _zoom = Math.Max(MinZoomFactor, Math.Min(MaxZoomFactor, value)); _zoomMode = ZoomModeEnum.Custom; UpdateLayout(); }
		}
		public ZoomModeEnum ZoomMode { get { return _zoomMode; } set { _zoomMode = value; UpdateLayout(); } }
		private ZoomModeEnum _zoomMode = ZoomModeEnum.WholePage;
		public event PreviewPrintEventHandler PreviewPrint;
		public void BeginInit() { }
		public void EndInit() { UpdateLayout(); }
		public void Print()
		{
			var a = new PreviewPrintEventArgs(); if (PreviewPrint != null) PreviewPrint(this, a);
			if (a.Cancel) return;
			var pd = PageDocuments.ToPrintDocument(_document); if (pd != null) pd.Print();
		}
		private Size PageSize(int i) { var img = _pages[i]; return new Size((int)(img.Width * _zoom), (int)(img.Height * _zoom)); }
		private void UpdateLayout()
		{
			if (_pages.Count > 0 && _zoomMode != ZoomModeEnum.Custom)
			{
				var img = _pages[0]; double w = ClientSize.Width - 2 * SidesPadding.Width - SystemInformation.VerticalScrollBarWidth, h = ClientSize.Height - 2 * SidesPadding.Height;
				double z = _zoomMode == ZoomModeEnum.ActualSize ? 1 : _zoomMode == ZoomModeEnum.PageWidth ? w / img.Width : Math.Min(w / img.Width, h / img.Height);
				_zoom = Math.Max(MinZoomFactor, Math.Min(MaxZoomFactor, z > 0 ? z : 1));
			}
			int width = 0, height = SidesPadding.Height;
			for (int i = 0; i < _pages.Count; i++) { var sz = PageSize(i); width = Math.Max(width, sz.Width); height += sz.Height + Gap; }
			AutoScrollMinSize = new Size(width + 2 * SidesPadding.Width, height + SidesPadding.Height);
			Invalidate();
		}
		protected override void OnSizeChanged(EventArgs e) { base.OnSizeChanged(e); if (_zoomMode != ZoomModeEnum.Custom) UpdateLayout(); }
		protected override void OnPaint(PaintEventArgs e)
		{
			e.Graphics.Clear(BackColor);
			int y = SidesPadding.Height + AutoScrollPosition.Y;
			for (int i = 0; i < _pages.Count; i++)
			{
				var sz = PageSize(i); int x = Math.Max(SidesPadding.Width, (ClientSize.Width - sz.Width) / 2) + AutoScrollPosition.X;
				var rc = new Rectangle(x, y, sz.Width, sz.Height);
				if (rc.IntersectsWith(e.ClipRectangle)) { e.Graphics.FillRectangle(Brushes.White, rc); e.Graphics.DrawImage(_pages[i], rc); e.Graphics.DrawRectangle(Pens.Black, rc); }
				y += sz.Height + Gap;
			}
		}
		protected override void OnMouseWheel(MouseEventArgs e) { base.OnMouseWheel(e); Invalidate(); }
		protected override void OnScroll(ScrollEventArgs se) { base.OnScroll(se); Invalidate(); }
	}

	public class PreviewToolBar
	{
		internal readonly ToolStrip strip;
		internal PreviewToolBar(ToolStrip s) { strip = s; }
		internal ToolStripButton Button(string name, string text, EventHandler click)
		{
			var b = new ToolStripButton(text) { Name = name, DisplayStyle = ToolStripItemDisplayStyle.ImageAndText };
			if (click != null) b.Click += click;
			strip.Items.Add(b); return b;
		}
	}
	public class FileToolBar : PreviewToolBar
	{
		internal FileToolBar(ToolStrip s, C1PrintPreviewControl owner) : base(s)
		{
			Open = Button("Open", "Open", null); Save = Button("Save", "Save", null); Print = Button("Print", "Print", (o, e) => owner.PreviewPane.Print());
			PageSetup = Button("PageSetup", "Page Setup", null); Reflow = Button("Reflow", "Reflow", null);
		}
		public ToolStripButton Open { get; private set; }
		public ToolStripButton Save { get; private set; }
		public ToolStripButton Print { get; private set; }
		public ToolStripButton PageSetup { get; private set; }
		public ToolStripButton Reflow { get; private set; }
	}
	public class NavigationToolBar : PreviewToolBar
	{
		internal NavigationToolBar(ToolStrip s, C1PrintPreviewControl owner) : base(s)
		{
			HistoryPrev = Button("HistoryPrev", "<", (o, e) => owner.PreviewPane.StartPage = Math.Max(0, owner.PreviewPane.StartPage - 1));
			HistoryNext = Button("HistoryNext", ">", (o, e) => owner.PreviewPane.StartPage = owner.PreviewPane.StartPage + 1);
		}
		public ToolStripButton HistoryPrev { get; private set; }
		public ToolStripButton HistoryNext { get; private set; }
		public string ToolTipPageNo { get; set; }
	}
	public class PageToolBar : PreviewToolBar
	{
		internal PageToolBar(ToolStrip s) : base(s)
		{
			Single = Button("Single", "Single", null); Continuous = Button("Continuous", "Continuous", null);
			Facing = Button("Facing", "Facing", null); FacingContinuous = Button("FacingContinuous", "Facing Continuous", null);
		}
		public ToolStripButton Single { get; private set; }
		public ToolStripButton Continuous { get; private set; }
		public ToolStripButton Facing { get; private set; }
		public ToolStripButton FacingContinuous { get; private set; }
	}
	public class TextToolBar : PreviewToolBar
	{
		internal TextToolBar(ToolStrip s) : base(s)
		{
			Hand = Button("Hand", "Hand", null); SelectText = Button("SelectText", "Select", null); Find = Button("Find", "Find", null);
		}
		public ToolStripButton Hand { get; private set; }
		public ToolStripButton SelectText { get; private set; }
		public ToolStripButton Find { get; private set; }
	}
	public class ZoomToolBar : PreviewToolBar
	{
		internal ZoomToolBar(ToolStrip s, C1PrintPreviewControl owner) : base(s)
		{
			ZoomIn = Button("ZoomIn", "+", (o, e) => owner.PreviewPane.ZoomFactor *= 1.25);
			ZoomOut = Button("ZoomOut", "-", (o, e) => owner.PreviewPane.ZoomFactor /= 1.25);
		}
		public ToolStripButton ZoomIn { get; private set; }
		public ToolStripButton ZoomOut { get; private set; }
	}
	public class PreviewToolBars
	{
		internal PreviewToolBars(ToolStrip s, C1PrintPreviewControl owner)
		{
			File = new FileToolBar(s, owner); Navigation = new NavigationToolBar(s, owner); Page = new PageToolBar(s); Text = new TextToolBar(s); Zoom = new ZoomToolBar(s, owner);
		}
		public FileToolBar File { get; private set; }
		public NavigationToolBar Navigation { get; private set; }
		public PageToolBar Page { get; private set; }
		public TextToolBar Text { get; private set; }
		public ZoomToolBar Zoom { get; private set; }
	}

	public class PreviewThumbnailView : Panel { public bool UseImageAsThumbnail { get; set; } }

	public class C1PrintPreviewControl : Panel, ISupportInitialize
	{
		private readonly ToolStrip _strip = new ToolStrip();
		private readonly StatusStrip _status = new StatusStrip();
		private readonly Panel _nav = new Panel();
		public C1PrintPreviewControl()
		{
			PreviewPane = new C1PreviewPane { Dock = DockStyle.Fill };
			PreviewOutlineView = new Panel(); PreviewThumbnailView = new PreviewThumbnailView(); PreviewTextSearchPanel = new Panel();
			_nav.Dock = DockStyle.Left; _nav.Width = 165; _nav.Controls.Add(PreviewOutlineView); _nav.Controls.Add(PreviewThumbnailView);
			_strip.Dock = DockStyle.Top; _status.Dock = DockStyle.Bottom;
			Controls.Add(PreviewPane); Controls.Add(PreviewTextSearchPanel); Controls.Add(_nav); Controls.Add(_status); Controls.Add(_strip);
			ToolBars = new PreviewToolBars(_strip, this);
		}
		public C1PreviewPane PreviewPane { get; private set; }
		public Panel PreviewOutlineView { get; private set; }
		public PreviewThumbnailView PreviewThumbnailView { get; private set; }
		public Panel PreviewTextSearchPanel { get; private set; }
		public PreviewToolBars ToolBars { get; private set; }
		public C1PreviewActionFlags AvailablePreviewActions
		{
			get { return _actions; }
			set { _actions = value; ToolBars.File.Print.Enabled = (value & C1PreviewActionFlags.Print) != 0; ToolBars.Zoom.ZoomIn.Enabled = (value & C1PreviewActionFlags.ZoomIn) != 0; ToolBars.Zoom.ZoomOut.Enabled = (value & C1PreviewActionFlags.ZoomOut) != 0; }
		}
		private C1PreviewActionFlags _actions = C1PreviewActionFlags.All;
		public bool NavigationPanelVisible { get { return _nav.Visible; } set { _nav.Visible = value; } }
		public bool StatusBarVisible { get { return _status.Visible; } set { _status.Visible = value; } }
		public object Document { get { return PreviewPane.Document; } set { PreviewPane.Document = value; } }
		public void BeginInit() { }
		public void EndInit() { }
	}
}

namespace C1.C1Preview
{
	public class C1PrintManager
	{
		public object Document { get; set; }
		public void Print() { Print(null); }
		public void Print(PrinterSettings settings)
		{
			var pd = C1.Win.C1Preview.PageDocuments.ToPrintDocument(Document);
			if (pd == null) throw new InvalidOperationException("No document to print.");
			if (settings != null) pd.PrinterSettings = settings;
			pd.Print();
		}
	}
}
