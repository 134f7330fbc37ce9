// Stand-in for ComponentOne C1Excel (not available here): an in-memory workbook of sheets, cells and styles
// that saves and loads real .xls/.xlsx files through NPOI.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using NPOI.HSSF.UserModel;
using NPOI.SS.UserModel;
using NPOI.XSSF.UserModel;

namespace C1.C1Excel
{
	public enum XLLineStyleEnum { None, Thin, Medium, Dashed, Dotted, Thick, Double, Hair }
	public enum XLAlignHorzEnum { General, Left, Center, Right, Fill, Justify }
	public enum XLAlignVertEnum { Top, Center, Bottom, Justify, Undefined }

	public class XLStyle
	{
		public XLStyle(C1XLBook book) { Book = book; }
		public C1XLBook Book { get; private set; }
		public string Format { get; set; }
		public Font Font { get; set; }
		public Color ForeColor { get; set; } = Color.Empty;
		public Color BackColor { get; set; } = Color.Empty;
		public XLAlignHorzEnum AlignHorz { get; set; }
		public XLAlignVertEnum AlignVert { get; set; } = XLAlignVertEnum.Undefined;
		public bool WordWrap { get; set; }
		public XLLineStyleEnum BorderTop { get; set; }
		public XLLineStyleEnum BorderBottom { get; set; }
		public XLLineStyleEnum BorderLeft { get; set; }
		public XLLineStyleEnum BorderRight { get; set; }
		public Color BorderColorTop { get; set; } = Color.Black;
		public Color BorderColorBottom { get; set; } = Color.Black;
		public Color BorderColorLeft { get; set; } = Color.Black;
		public Color BorderColorRight { get; set; } = Color.Black;
		public XLStyle Clone() { return (XLStyle)MemberwiseClone(); }
	}

	public class XLCell
	{
		public object Value { get; set; }
		public XLStyle Style { get; set; }
		public string Text { get { return Value == null ? "" : Convert.ToString(Value); } }
	}

	public class XLRow { public double Height { get; set; } = -1; public XLStyle Style { get; set; } public bool Visible { get; set; } = true; }
	public class XLColumn { public int Width { get; set; } = -1; public XLStyle Style { get; set; } public bool Visible { get; set; } = true; }

	public class XLRowCollection : IEnumerable
	{
		internal readonly List<XLRow> list = new List<XLRow>();
		public int Count { get { return list.Count; } set { while (list.Count < value) list.Add(new XLRow()); while (list.Count > value) list.RemoveAt(list.Count - 1); } }
		public XLRow this[int i] { get { if (i >= list.Count) Count = i + 1; return list[i]; } }
		public XLRow Add() { Count++; return list[list.Count - 1]; }
		public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
	}
	public class XLColumnCollection : IEnumerable
	{
		internal readonly List<XLColumn> list = new List<XLColumn>();
		public int Count { get { return list.Count; } set { while (list.Count < value) list.Add(new XLColumn()); while (list.Count > value) list.RemoveAt(list.Count - 1); } }
		public XLColumn this[int i] { get { if (i >= list.Count) Count = i + 1; return list[i]; } }
		public XLColumn Add() { Count++; return list[list.Count - 1]; }
		public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
	}

	public class XLSheet
	{
		internal readonly Dictionary<long, XLCell> cells = new Dictionary<long, XLCell>();
		internal XLSheet(C1XLBook book, string name) { Book = book; Name = name; Rows = new XLRowCollection(); Columns = new XLColumnCollection(); }
		public C1XLBook Book { get; private set; }
		public string Name { get; set; }
		public XLRowCollection Rows { get; private set; }
		public XLColumnCollection Columns { get; private set; }
		public bool Visible { get; set; } = true;
		private static long Key(int r, int c) { return ((long)r << 20) | (uint)c; }
		public XLCell this[int row, int col]
		{
			get
			{
				XLCell cell;
				if (!cells.TryGetValue(Key(row, col), out cell)) { cell = new XLCell(); cells[Key(row, col)] = cell; }
				if (Rows.Count <= row) Rows.Count = row + 1;
				if (Columns.Count <= col) Columns.Count = col + 1;
				return cell;
			}
		}
		public XLCell GetCell(int row, int col) { XLCell cell; return cells.TryGetValue(Key(row, col), out cell) ? cell : null; }
		internal IEnumerable<KeyValuePair<int, int>> Addresses() { foreach (var k in cells.Keys) yield return new KeyValuePair<int, int>((int)(k >> 20), (int)(k & 0xFFFFF)); }
	}

	public class XLSheetCollection : IEnumerable
	{
		private readonly C1XLBook _book;
		internal readonly List<XLSheet> list = new List<XLSheet>();
		internal XLSheetCollection(C1XLBook book) { _book = book; }
		public int Count { get { return list.Count; } }
		public XLSheet this[int i] { get { return list[i]; } }
		public XLSheet this[string name] { get { return list.Find(s => string.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase)); } }
		public XLSheet Add() { return Add(NewName()); }
		public XLSheet Add(string name) { var s = new XLSheet(_book, name); list.Add(s); return s; }
		public XLSheet Insert(int index) { var s = new XLSheet(_book, NewName()); list.Insert(index, s); return s; }
		public void Remove(string name) { list.Remove(this[name]); }
		public void RemoveAt(int index) { list.RemoveAt(index); }
		public int IndexOf(string name) { return list.FindIndex(s => string.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase)); }
		public void Clear() { list.Clear(); }
		private string NewName() { int i = list.Count + 1; while (this["Sheet" + i] != null) i++; return "Sheet" + i; }
		public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
	}

	public class C1XLBook : System.ComponentModel.Component
	{
		public C1XLBook() { Sheets = new XLSheetCollection(this); Sheets.Add("Sheet1"); }
		public XLSheetCollection Sheets { get; private set; }
		public Font DefaultFont { get; set; }
		public void Clear() { Sheets.Clear(); Sheets.Add("Sheet1"); }

		public void Save(string fileName)
		{
			IWorkbook wb = fileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) ? (IWorkbook)new XSSFWorkbook() : new HSSFWorkbook();
			var styles = new Dictionary<XLStyle, ICellStyle>();
			var dateStyle = wb.CreateCellStyle(); dateStyle.DataFormat = wb.CreateDataFormat().GetFormat("yyyy/mm/dd hh:mm:ss");
			foreach (XLSheet xs in Sheets)
			{
				var sh = wb.CreateSheet(xs.Name);
				for (int c = 0; c < xs.Columns.Count; c++)
				{
					var col = xs.Columns.list[c];
					if (col.Width >= 0) sh.SetColumnWidth(c, Math.Min(255 * 256, (int)(col.Width / 15.0 / 7.0 * 256)));
					if (col.Style != null) sh.SetDefaultColumnStyle(c, StyleFor(wb, styles, col.Style));
					if (!col.Visible) sh.SetColumnHidden(c, true);
				}
				for (int r = 0; r < xs.Rows.Count; r++)
				{
					var xr = xs.Rows.list[r];
					if (xr.Height < 0 && xr.Style == null && xr.Visible) continue;
					var row = sh.GetRow(r) ?? sh.CreateRow(r);
					if (xr.Height >= 0) row.HeightInPoints = (float)(xr.Height / 20.0);
					if (xr.Style != null) row.RowStyle = StyleFor(wb, styles, xr.Style);
					if (!xr.Visible) row.ZeroHeight = true;
				}
				foreach (var a in xs.Addresses())
				{
					var xc = xs.GetCell(a.Key, a.Value);
					var row = sh.GetRow(a.Key) ?? sh.CreateRow(a.Key);
					var cell = row.CreateCell(a.Value);
					var style = xc.Style ?? (a.Key < xs.Rows.Count ? xs.Rows.list[a.Key].Style : null) ?? (a.Value < xs.Columns.Count ? xs.Columns.list[a.Value].Style : null);
					if (style != null) cell.CellStyle = StyleFor(wb, styles, style);
					var v = xc.Value;
					if (v == null || v is DBNull) continue;
					if (v is DateTime) { cell.SetCellValue((DateTime)v); if (style == null || string.IsNullOrEmpty(style.Format)) cell.CellStyle = dateStyle; }
					else if (v is bool) cell.SetCellValue((bool)v);
					else if (v is string || v is char) cell.SetCellValue(v.ToString());
					else if (v is IConvertible && !(v is Enum)) { try { cell.SetCellValue(Convert.ToDouble(v)); } catch (Exception) { cell.SetCellValue(v.ToString()); } }
					else cell.SetCellValue(v.ToString());
				}
			}
			using (var fs = new FileStream(fileName, FileMode.Create, FileAccess.Write)) wb.Write(fs);
		}

		private static ICellStyle StyleFor(IWorkbook wb, Dictionary<XLStyle, ICellStyle> cache, XLStyle s)
		{
			ICellStyle cs;
			if (cache.TryGetValue(s, out cs)) return cs;
			cs = wb.CreateCellStyle();
			if (!string.IsNullOrEmpty(s.Format)) cs.DataFormat = wb.CreateDataFormat().GetFormat(s.Format);
			if (s.Font != null || !s.ForeColor.IsEmpty)
			{
				var f = wb.CreateFont();
				if (s.Font != null) { f.FontName = s.Font.Name; f.FontHeightInPoints = s.Font.SizeInPoints; f.IsBold = s.Font.Bold; f.IsItalic = s.Font.Italic; f.Underline = s.Font.Underline ? FontUnderlineType.Single : FontUnderlineType.None; }
				if (!s.ForeColor.IsEmpty)
				{
					var xf = f as XSSFFont;
					if (xf != null) xf.SetColor(new XSSFColor(new byte[] { s.ForeColor.R, s.ForeColor.G, s.ForeColor.B }));
					else f.Color = NearestIndex((HSSFWorkbook)wb, s.ForeColor);
				}
				cs.SetFont(f);
			}
			if (!s.BackColor.IsEmpty)
			{
				var xcs = cs as XSSFCellStyle;
				if (xcs != null) xcs.SetFillForegroundColor(new XSSFColor(new byte[] { s.BackColor.R, s.BackColor.G, s.BackColor.B }));
				else cs.FillForegroundColor = NearestIndex((HSSFWorkbook)wb, s.BackColor);
				cs.FillPattern = FillPattern.SolidForeground;
			}
			cs.Alignment = s.AlignHorz == XLAlignHorzEnum.Left ? HorizontalAlignment.Left : s.AlignHorz == XLAlignHorzEnum.Center ? HorizontalAlignment.Center
				: s.AlignHorz == XLAlignHorzEnum.Right ? HorizontalAlignment.Right : s.AlignHorz == XLAlignHorzEnum.Fill ? HorizontalAlignment.Fill
				: s.AlignHorz == XLAlignHorzEnum.Justify ? HorizontalAlignment.Justify : HorizontalAlignment.General;
			if (s.AlignVert != XLAlignVertEnum.Undefined) cs.VerticalAlignment = s.AlignVert == XLAlignVertEnum.Top ? VerticalAlignment.Top : s.AlignVert == XLAlignVertEnum.Center ? VerticalAlignment.Center : s.AlignVert == XLAlignVertEnum.Bottom ? VerticalAlignment.Bottom : VerticalAlignment.Justify;
			cs.WrapText = s.WordWrap;
			cs.BorderTop = Line(s.BorderTop); cs.BorderBottom = Line(s.BorderBottom); cs.BorderLeft = Line(s.BorderLeft); cs.BorderRight = Line(s.BorderRight);
			cache[s] = cs;
			return cs;
		}
		private static short NearestIndex(HSSFWorkbook wb, Color c)
		{
			var col = wb.GetCustomPalette().FindSimilarColor(c.R, c.G, c.B);
			return col == null ? NPOI.HSSF.Util.HSSFColor.Automatic.Index : col.Indexed;
		}
		private static BorderStyle Line(XLLineStyleEnum l)
		{
			switch (l)
			{
				case XLLineStyleEnum.Thin: return BorderStyle.Thin;
				case XLLineStyleEnum.Medium: return BorderStyle.Medium;
				case XLLineStyleEnum.Dashed: return BorderStyle.Dashed;
				case XLLineStyleEnum.Dotted: return BorderStyle.Dotted;
				case XLLineStyleEnum.Thick: return BorderStyle.Thick;
				case XLLineStyleEnum.Double: return BorderStyle.Double;
				case XLLineStyleEnum.Hair: return BorderStyle.Hair;
				default: return BorderStyle.None;
			}
		}

		public void Load(string fileName)
		{
			IWorkbook wb;
			using (var fs = new FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)) wb = WorkbookFactory.Create(fs);
			Sheets.Clear();
			var styles = new Dictionary<short, XLStyle>();
			for (int i = 0; i < wb.NumberOfSheets; i++)
			{
				var sh = wb.GetSheetAt(i); var xs = Sheets.Add(sh.SheetName);
				for (int r = sh.FirstRowNum; r <= sh.LastRowNum; r++)
				{
					var row = sh.GetRow(r); if (row == null) continue;
					for (int c = Math.Max((int)row.FirstCellNum, 0); c < row.LastCellNum; c++)
					{
						var cell = row.GetCell(c); if (cell == null) continue;
						var type = cell.CellType == CellType.Formula ? cell.CachedFormulaResultType : cell.CellType;
						object v = null;
						if (type == CellType.String) v = cell.StringCellValue;
						else if (type == CellType.Boolean) v = cell.BooleanCellValue;
						else if (type == CellType.Numeric) v = DateUtil.IsCellDateFormatted(cell) ? (object)cell.DateCellValue : cell.NumericCellValue;
						if (v == null && type == CellType.Blank && cell.CellStyle.Index == 0) continue;
						var xc = xs[r, c]; xc.Value = v;
						if (cell.CellStyle.Index != 0)
						{
							XLStyle st;
							if (!styles.TryGetValue(cell.CellStyle.Index, out st)) { st = new XLStyle(this) { Format = cell.CellStyle.GetDataFormatString() }; styles[cell.CellStyle.Index] = st; }
							xc.Style = st;
						}
					}
				}
			}
			if (Sheets.Count == 0) Sheets.Add("Sheet1");
		}
	}
}
