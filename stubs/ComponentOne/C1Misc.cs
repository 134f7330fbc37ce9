// Stand-in for ComponentOne C1SuperTooltip, C1Sizer, C1Input, C1Chart and C1BarCode (not available here):
// a tool tip component, a sizer component, input controls, a chart control with trend lines, and a QR code
// control that hands the code on to QRCoder.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace C1.Win.C1SuperTooltip
{
	public class PopupEventArgs : CancelEventArgs
	{
		public PopupEventArgs(Control control) { Control = control; }
		public Control Control { get; private set; }
	}
	public delegate void PopupEventHandler(object sender, PopupEventArgs e);

	public class C1SuperTooltip : Component
	{
		private readonly ToolTip _tip = new ToolTip { OwnerDraw = true };
		private readonly Dictionary<Control, string> _texts = new Dictionary<Control, string>();
		private Font _font = SystemFonts.DefaultFont;
		public C1SuperTooltip()
		{
			_tip.Popup += (s, e) =>
			{
				var a = new PopupEventArgs(e.AssociatedControl); if (Popup != null) Popup(this, a);
				e.Cancel = a.Cancel;
				if (!a.Cancel) { string t; _texts.TryGetValue(e.AssociatedControl, out t); var sz = TextRenderer.MeasureText(PlainText(t), _font); e.ToolTipSize = new Size(sz.Width + 8, sz.Height + 6); }
			};
			_tip.Draw += (s, e) =>
			{
				e.DrawBackground(); e.DrawBorder();
				string t; _texts.TryGetValue(e.AssociatedControl, out t);
				TextRenderer.DrawText(e.Graphics, PlainText(t), _font, Rectangle.Inflate(e.Bounds, -4, -3), SystemColors.InfoText, TextFormatFlags.Left | TextFormatFlags.Top);
			};
		}
		public C1SuperTooltip(IContainer container) : this() { if (container != null) container.Add(this); }
		public int AutomaticDelay { get { return _tip.AutomaticDelay; } set { _tip.AutomaticDelay = value; } }
		public int AutoPopDelay { get { return _tip.AutoPopDelay; } set { _tip.AutoPopDelay = value; } }
		public int InitialDelay { get { return _tip.InitialDelay; } set { _tip.InitialDelay = value; } }
		public Font Font { get { return _font; } set { _font = value ?? SystemFonts.DefaultFont; } }
		public bool Active { get { return _tip.Active; } set { _tip.Active = value; } }
		public event PopupEventHandler Popup;
		public void SetToolTip(Control control, string text)
		{
			string old; _texts.TryGetValue(control, out old);
			_texts[control] = text;
			if (old != text) _tip.SetToolTip(control, string.IsNullOrEmpty(text) ? null : PlainText(text));
		}
		public string GetToolTip(Control control) { string t; return _texts.TryGetValue(control, out t) ? t : null; }
		public void Show(string text, Control control, Point location) { _texts[control] = text; _tip.Show(PlainText(text), control, location, AutoPopDelay); }
		public void Hide() { foreach (var c in _texts.Keys) _tip.Hide(c); }
		public void RemoveAll() { _tip.RemoveAll(); _texts.Clear(); }
		/// <summary>
		/// The text is reduced to plain text by stripping its tags, so line breaks survive but no
		/// formatting does; C1SuperTooltip itself renders the HTML markup.
		/// </summary>
		private static string PlainText(string html)
		{
			if (string.IsNullOrEmpty(html)) return html ?? "";
			var s = Regex.Replace(html, @"<\s*(br|/tr|/p|/div|/li|/h\d)\s*/?>", "\n", RegexOptions.IgnoreCase);
			s = Regex.Replace(s, @"<\s*/t[dh]\s*>", "  ", RegexOptions.IgnoreCase);
			s = Regex.Replace(s, "<[^>]*>", "");
			return System.Net.WebUtility.HtmlDecode(s).Trim('\n');
		}
		protected override void Dispose(bool disposing) { if (disposing) _tip.Dispose(); base.Dispose(disposing); }
	}
}

namespace C1.Win.C1Sizer
{
	public class C1SizerLight : Component, ISupportInitialize
	{
		public C1SizerLight() { }
		public C1SizerLight(IContainer container) { if (container != null) container.Add(this); }
		public bool ResizeFonts { get; set; } = true;
		/// <summary>
		/// BeginInit and EndInit do nothing, and this stub never resizes controls or fonts,
		/// whatever ResizeFonts holds; C1SizerLight scales the controls on its form as the form
		/// resizes.
		/// </summary>
		public void BeginInit() { }
		public void EndInit() { }
	}
}

namespace C1.Win.C1Input
{
	public class C1TextBox : TextBox { public object Value { get { return Text; } set { Text = Convert.ToString(value); } } }
	public class C1ComboBox : ComboBox { public object Value { get { return SelectedItem ?? Text; } set { Text = Convert.ToString(value); } } }
}

namespace C1.Win.C1Chart
{
	public interface ICustomTrendLine
	{
		void Calculate(TrendLine tl, double[] x, double[] y);
		double[] GetXValues();
		double[] GetYValues();
		double GetY(double x);
		string Text { get; }
	}

	public class TrendLine
	{
		public ChartDataSeries DataSeries { get; set; }
		public ICustomTrendLine CustomTrendLine { get; set; }
		public string Text { get { return CustomTrendLine != null ? CustomTrendLine.Text : _text; } set { _text = value; } }
		private string _text;
		public Color Color { get; set; } = Color.Red;
		public bool Visible { get; set; } = true;
	}

	public class ChartDataSeries
	{
		public double[] X { get; set; }
		public double[] Y { get; set; }
		public string Label { get; set; }
		public Color Color { get; set; } = Color.Blue;
		public bool Visible { get; set; } = true;
	}

	public class ChartDataSeriesCollection : List<ChartDataSeries> { }
	public class ChartData { public ChartDataSeriesCollection SeriesList { get; } = new ChartDataSeriesCollection(); }
	public class ChartGroup { public ChartData ChartData { get; } = new ChartData(); }
	public class ChartGroupsCollection { private readonly ChartGroup[] groups = { new ChartGroup(), new ChartGroup() }; public ChartGroup this[int index] { get { return groups[index]; } } }

	public class C1Chart : Control, ISupportInitialize
	{
		public C1Chart() { SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw, true); ChartGroups = new ChartGroupsCollection(); TrendLines = new List<TrendLine>(); BackColor = Color.White; }
		public ChartGroupsCollection ChartGroups { get; private set; }
		public List<ChartDataSeries> Series { get { return ChartGroups[0].ChartData.SeriesList; } }
		public List<TrendLine> TrendLines { get; private set; }
		public void BeginInit() { }
		public void EndInit() { Invalidate(); }
		/// <summary>
		/// Each visible series is drawn only as a two-pixel polyline, scaled into one shared box,
		/// with no axes, labels, legend or other chart types, unlike C1Chart.
		/// </summary>
		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			var lines = new List<KeyValuePair<Color, PointF[]>>();
			double minX = double.MaxValue, maxX = double.MinValue, minY = double.MaxValue, maxY = double.MinValue;
			Action<double[], double[], Color> add = (x, y, c) =>
			{
				if (x == null || y == null) return;
				int n = Math.Min(x.Length, y.Length); var pts = new PointF[n];
				for (int i = 0; i < n; i++) { pts[i] = new PointF((float)x[i], (float)y[i]); minX = Math.Min(minX, x[i]); maxX = Math.Max(maxX, x[i]); minY = Math.Min(minY, y[i]); maxY = Math.Max(maxY, y[i]); }
				lines.Add(new KeyValuePair<Color, PointF[]>(c, pts));
			};
			foreach (var s in Series) if (s.Visible) add(s.X, s.Y, s.Color);
			// Only trend lines with a CustomTrendLine are drawn here; C1Chart's built-in fitted
			// trend types are not computed in this stub.
			foreach (var t in TrendLines)
				if (t.Visible && t.CustomTrendLine != null && t.DataSeries != null) { t.CustomTrendLine.Calculate(t, t.DataSeries.X, t.DataSeries.Y); add(t.CustomTrendLine.GetXValues(), t.CustomTrendLine.GetYValues(), t.Color); }
			if (lines.Count == 0) return;
			if (maxX <= minX) maxX = minX + 1; if (maxY <= minY) maxY = minY + 1;
			var area = Rectangle.Inflate(ClientRectangle, -10, -10);
			e.Graphics.DrawRectangle(Pens.Gray, area);
			foreach (var l in lines)
			{
				var pts = Array.ConvertAll(l.Value, p => new PointF(area.Left + (float)((p.X - minX) / (maxX - minX)) * area.Width, area.Bottom - (float)((p.Y - minY) / (maxY - minY)) * area.Height));
				using (var pen = new Pen(l.Key, 2)) { if (pts.Length > 1) e.Graphics.DrawLines(pen, pts); }
			}
		}
	}
}

namespace C1.BarCode
{
	public enum CodeType { None, QRCode, Code39, Code128, Ean13, Ean8, Codabar }
}

namespace C1.Win.BarCode
{
	public class QuietZone
	{
		public double Top { get; set; }
		public double Bottom { get; set; }
		public double Left { get; set; }
		public double Right { get; set; }
	}

	public class C1BarCode : Control
	{
		private List<BitArray> _modules;
		public C1BarCode() { QuietZone = new QuietZone(); BackColor = Color.White; ForeColor = Color.Black; }
		public C1.BarCode.CodeType CodeType { get { return _type; } set { _type = value; Build(); } }
		private C1.BarCode.CodeType _type = C1.BarCode.CodeType.None;
		public QuietZone QuietZone { get; private set; }
		public int ModuleSize { get; set; } = 3;
		public override bool AutoSize { get { return base.AutoSize; } set { base.AutoSize = value; Build(); } }
		protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); Build(); }
		private void Build()
		{
			_modules = null;
			// Only CodeType.QRCode draws anything; other symbologies such as Code39 or Code128
			// leave a blank control in this stub, whereas C1BarCode encodes them.
			if (_type != C1.BarCode.CodeType.QRCode || string.IsNullOrEmpty(Text)) { Invalidate(); return; }
			using (var gen = new QRCoder.QRCodeGenerator())
			using (var data = gen.CreateQrCode(Text, QRCoder.QRCodeGenerator.ECCLevel.M))
			{
				// QRCoder's matrix carries a four-module quiet zone; QuietZone sets the margin here instead.
				var m = data.ModuleMatrix; int n = m.Count - 8;
				_modules = new List<BitArray>();
				for (int r = 0; r < n; r++) { var row = new BitArray(n); for (int c = 0; c < n; c++) row[c] = m[r + 4][c + 4]; _modules.Add(row); }
			}
			if (AutoSize) Size = new Size((int)(_modules.Count * ModuleSize + QuietZone.Left + QuietZone.Right), (int)(_modules.Count * ModuleSize + QuietZone.Top + QuietZone.Bottom));
			Invalidate();
		}
		private void Render(Graphics g, Rectangle bounds)
		{
			using (var back = new SolidBrush(BackColor)) g.FillRectangle(back, bounds);
			if (_modules == null) return;
			int n = _modules.Count;
			float w = (float)(bounds.Width - QuietZone.Left - QuietZone.Right) / n, h = (float)(bounds.Height - QuietZone.Top - QuietZone.Bottom) / n;
			float x0 = bounds.X + (float)QuietZone.Left, y0 = bounds.Y + (float)QuietZone.Top;
			using (var fore = new SolidBrush(ForeColor))
				for (int r = 0; r < n; r++) for (int c = 0; c < n; c++) if (_modules[r][c]) g.FillRectangle(fore, x0 + c * w, y0 + r * h, w, h);
		}
		protected override void OnPaint(PaintEventArgs e) { Render(e.Graphics, ClientRectangle); }
		public new void DrawToBitmap(Bitmap bitmap, Rectangle targetBounds)
		{
			using (var g = Graphics.FromImage(bitmap)) Render(g, targetBounds);
		}
		public Image Image { get { var b = new Bitmap(Math.Max(1, Width), Math.Max(1, Height)); DrawToBitmap(b, new Rectangle(0, 0, b.Width, b.Height)); return b; } }
	}
}
