// Stand-in for ComponentOne C1FlexGrid (not available here): a Windows Forms grid that holds rows, columns,
// cell data and styles, paints them, selects, edits, sorts, merges and raises the grid events its callers use.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace C1.Win.C1FlexGrid
{
	public enum SelectionModeEnum { Default, Cell, CellRange, Row, RowRange, Column, ColumnRange, ListBox }
	public enum AllowMergingEnum { None, Free, RestrictRows, RestrictCols, RestrictAll, FixedOnly, Spill, Nodes, Custom }
	public enum TextAlignEnum { LeftTop, LeftCenter, LeftBottom, CenterTop, CenterCenter, CenterBottom, RightTop, RightCenter, RightBottom, GeneralTop, GeneralCenter, GeneralBottom }
	public enum FocusRectEnum { None, Light, Heavy, Solid, Raised, Inset }
	public enum AllowDraggingEnum { None, Columns, Rows, Both }
	public enum AllowResizingEnum { None, Columns, Rows, Both, ColumnsUniform, RowsUniform, BothUniform }
	public enum AllowSortingEnum { None, SingleColumn, MultiColumn }
	public enum GlyphEnum { Ascending, Descending, Checked, Unchecked, Grayed, Collapsed, Expanded, DBCursor, DBAdd, ErrorInfo }
	public enum KeyActionEnum { None, MoveDown, MoveAcross, MoveAcrossOut, MoveDownOut }
	public enum CheckEnum { None, Checked, Unchecked, Grayed, TSChecked, TSUnchecked, TSGrayed }
	public enum DrawModeEnum { Normal, OwnerDraw }
	public enum BorderStyleEnum { None, FixedSingle, Fixed3D, Light3D, XpThemes }
	public enum HitTestTypeEnum { None, Cell, ColumnHeader, RowHeader, ColumnResize, RowResize, Checkbox, EditButton }
	public enum HighLightEnum { Never, Always, WithFocus }
	public enum MergeCompareEnum { Auto }
	[Flags] public enum SortFlags { None = 0, Ascending = 1, Descending = 2, AsDisplayed = 4, IgnoreCase = 8, UseColSort = 16 }
	[Flags] public enum ScrollFlags { None = 0, DelayedScroll = 1, AlwaysVisible = 2, ScrollByRowColumn = 4, ShowScrollTips = 8 }

	public class CellBorder
	{
		internal bool colorSet, styleSet;
		private Color _color = Color.FromArgb(218, 220, 221);
		private BorderStyleEnum _style = BorderStyleEnum.FixedSingle;
		public Color Color { get { return _color; } set { _color = value; colorSet = true; } }
		public BorderStyleEnum Style { get { return _style; } set { _style = value; styleSet = true; } }
		public int Width { get; set; } = 1;
	}

	public class CellStyle
	{
		private Color _back, _fore; private Font _font; private TextAlignEnum _align; private bool _wrap; private string _format;
		private bool backSet, foreSet, fontSet, alignSet, wrapSet, formatSet;
		public CellStyle() { Border = new CellBorder(); }
		public CellStyle(string name) : this() { Name = name; }
		public string Name { get; set; }
		public Color BackColor { get { return _back; } set { _back = value; backSet = true; } }
		public Color ForeColor { get { return _fore; } set { _fore = value; foreSet = true; } }
		public Font Font { get { return _font; } set { _font = value; fontSet = value != null; } }
		public TextAlignEnum TextAlign { get { return _align; } set { _align = value; alignSet = true; } }
		public bool WordWrap { get { return _wrap; } set { _wrap = value; wrapSet = true; } }
		public string Format { get { return _format; } set { _format = value; formatSet = true; } }
		public Type DataType { get; set; }
		public CellBorder Border { get; private set; }
		internal void MergeInto(CellStyle t)
		{
			if (backSet) t.BackColor = _back;
			if (foreSet) t.ForeColor = _fore;
			if (fontSet) t.Font = _font;
			if (alignSet) t.TextAlign = _align;
			if (wrapSet) t.WordWrap = _wrap;
			if (formatSet) t.Format = _format;
			if (Border.colorSet) t.Border.Color = Border.Color;
			if (Border.styleSet) t.Border.Style = Border.Style;
		}
		public CellStyle Clone() { var s = new CellStyle(Name); MergeInto(s); return s; }
		internal bool resolved;
	}

	public class CellStyleCollection : IEnumerable
	{
		private readonly Dictionary<string, CellStyle> _map = new Dictionary<string, CellStyle>(StringComparer.OrdinalIgnoreCase);
		internal CellStyleCollection()
		{
			Normal = Add("Normal"); Alternate = Add("Alternate"); Fixed = Add("Fixed"); Highlight = Add("Highlight"); Focus = Add("Focus");
			Normal.BackColor = SystemColors.Window; Normal.ForeColor = SystemColors.WindowText; Normal.TextAlign = TextAlignEnum.GeneralCenter;
			Fixed.BackColor = SystemColors.Control; Fixed.ForeColor = SystemColors.ControlText;
			Highlight.BackColor = SystemColors.Highlight; Highlight.ForeColor = SystemColors.HighlightText;
		}
		public CellStyle Normal { get; private set; }
		public CellStyle Alternate { get; private set; }
		public CellStyle Fixed { get; private set; }
		public CellStyle Highlight { get; private set; }
		public CellStyle Focus { get; private set; }
		public int Count { get { return _map.Count; } }
		public CellStyle this[string name] { get { CellStyle s; return _map.TryGetValue(name, out s) ? s : null; } }
		public bool Contains(string name) { return _map.ContainsKey(name); }
		public CellStyle Add(string name) { var s = this[name]; if (s == null) { s = new CellStyle(name); _map[name] = s; } return s; }
		public CellStyle Add(string name, CellStyle basedOn) { var s = Add(name); if (basedOn != null) basedOn.MergeInto(s); return s; }
		public void Remove(string name) { _map.Remove(name); }
		public IEnumerator GetEnumerator() { return _map.Values.GetEnumerator(); }
	}

	public class Node
	{
		private readonly Row _row;
		internal Node(Row row) { _row = row; }
		public Row Row { get { return _row; } }
		public int Level { get { return _row.level; } set { _row.level = value; } }
		public int Children
		{
			get
			{
				var rows = _row.grid.Rows; int n = 0;
				for (int i = _row.Index + 1; i < rows.Count && rows[i].level > _row.level; i++) if (rows[i].level == _row.level + 1) n++;
				return n;
			}
		}
	}

	public abstract class RowCol
	{
		internal C1FlexGridBase grid;
		internal CellStyle style;
		private bool _visible = true;
		public string Name { get; set; }
		public object UserData { get; set; }
		public bool Visible { get { return _visible; } set { _visible = value; if (grid != null) grid.Relayout(); } }
		public bool AllowEditing { get; set; } = true;
		public CellStyle Style { get { return style; } set { style = value; if (grid != null) grid.Invalidate(); } }
		public CellStyle StyleNew { get { if (style == null || (style.Name != null && grid != null && grid.Styles[style.Name] == style)) { var s = new CellStyle(); if (style != null) style.MergeInto(s); style = s; } return style; } }
		public abstract int Index { get; }
	}

	public class Row : RowCol
	{
		internal readonly Dictionary<Column, object> data = new Dictionary<Column, object>();
		internal readonly Dictionary<Column, CellStyle> cellStyles = new Dictionary<Column, CellStyle>();
		internal readonly Dictionary<Column, CheckEnum> checks = new Dictionary<Column, CheckEnum>();
		internal int height = -1, level;
		public override int Index { get { return grid == null ? -1 : grid.Rows.IndexOf(this); } }
		public int Height { get { return height; } set { height = value; if (grid != null) grid.Relayout(); } }
		public int HeightDisplay { get { return height < 0 ? (grid == null ? 20 : grid.Rows.DefaultSize) : height; } }
		public bool IsNode { get; set; }
		public Node Node { get { return new Node(this); } }
		public object this[int col] { get { return grid[Index, col]; } set { grid[Index, col] = value; } }
		public object this[string col] { get { return grid[Index, col]; } set { grid[Index, col] = value; } }
		public string Caption { get { return Convert.ToString(this[0]); } set { this[0] = value; } }
	}

	public class Column : RowCol
	{
		internal int width = -1;
		public override int Index { get { return grid == null ? -1 : grid.Cols.IndexOf(this); } }
		public int Width { get { return width; } set { width = value; if (grid != null) grid.Relayout(); } }
		public int WidthDisplay { get { return width < 0 ? (grid == null ? 64 : grid.Cols.DefaultSize) : width; } }
		public string Caption
		{
			get { return grid != null && grid.Rows.Fixed > 0 ? Convert.ToString(grid[0, Index]) : Name; }
			set { if (grid != null && grid.Rows.Fixed > 0) grid[0, Index] = value; }
		}
		public Type DataType { get; set; }
		public string Format { get; set; }
		public TextAlignEnum TextAlign { get; set; } = TextAlignEnum.GeneralCenter;
		public object this[int row] { get { return grid[row, Index]; } set { grid[row, Index] = value; } }
	}

	public abstract class RowColCollection<T> : IEnumerable where T : RowCol, new()
	{
		internal readonly List<T> list = new List<T>();
		internal readonly C1FlexGridBase grid;
		private int _fixed, _size;
		internal RowColCollection(C1FlexGridBase g, int size) { grid = g; _size = size; }
		public int Count
		{
			get { return list.Count; }
			set
			{
				if (value < 0) value = 0;
				while (list.Count > value) list.RemoveAt(list.Count - 1);
				while (list.Count < value) list.Add(new T { grid = grid });
				if (_fixed > list.Count) _fixed = list.Count;
				grid.AfterShapeChange();
			}
		}
		public int Fixed { get { return _fixed; } set { if (value > list.Count) Count = value; _fixed = Math.Max(0, value); grid.AfterShapeChange(); } }
		/// <summary>
		/// Frozen is only stored in this stub, so frozen rows or columns still scroll away;
		/// C1FlexGrid keeps them in view next to the fixed ones.
		/// </summary>
		public int Frozen { get; set; }
		public int DefaultSize { get { return _size; } set { _size = value; grid.Relayout(); } }
		public T this[int index] { get { return list[index]; } }
		public T this[string name] { get { int i = IndexOf(name); return i < 0 ? null : list[i]; } }
		public int IndexOf(T item) { return list.IndexOf(item); }
		public int IndexOf(string name) { for (int i = 0; i < list.Count; i++) if (string.Equals(list[i].Name, name, StringComparison.OrdinalIgnoreCase)) return i; return -1; }
		public bool Contains(string name) { return IndexOf(name) >= 0; }
		public T Add() { var t = new T { grid = grid }; list.Add(t); grid.AfterShapeChange(); return t; }
		public T Insert(int index) { var t = new T { grid = grid }; list.Insert(index, t); grid.AfterShapeChange(); return t; }
		public void Remove(int index) { list.RemoveAt(index); grid.AfterShapeChange(); }
		public void Remove(T item) { list.Remove(item); grid.AfterShapeChange(); }
		public void RemoveRange(int index, int count) { list.RemoveRange(index, count); grid.AfterShapeChange(); }
		public void Move(int from, int to) { var t = list[from]; list.RemoveAt(from); list.Insert(to, t); grid.AfterShapeChange(); }
		public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
	}

	public class RowCollection : RowColCollection<Row>
	{
		internal RowCollection(C1FlexGridBase g) : base(g, 20) { }
		public int Find(string name) { return IndexOf(name); }
	}

	public class ColumnCollection : RowColCollection<Column>
	{
		internal ColumnCollection(C1FlexGridBase g) : base(g, 64) { }
	}

	public class CellRange
	{
		internal C1FlexGridBase grid;
		public int r1, c1, r2, c2;
		public CellRange() { }
		internal CellRange(C1FlexGridBase g, int row1, int col1, int row2, int col2) { grid = g; r1 = row1; c1 = col1; r2 = row2; c2 = col2; }
		public int TopRow { get { return Math.Min(r1, r2); } }
		public int BottomRow { get { return Math.Max(r1, r2); } }
		public int LeftCol { get { return Math.Min(c1, c2); } }
		public int RightCol { get { return Math.Max(c1, c2); } }
		public bool IsSingleCell { get { return r1 == r2 && c1 == c2; } }
		public bool IsValid { get { return grid != null && r1 >= 0 && c1 >= 0 && BottomRow < grid.Rows.Count && RightCol < grid.Cols.Count; } }
		public bool Contains(int row, int col) { return row >= TopRow && row <= BottomRow && col >= LeftCol && col <= RightCol; }
		public object Data
		{
			get { return grid[TopRow, LeftCol]; }
			set { for (int r = TopRow; r <= BottomRow; r++) for (int c = LeftCol; c <= RightCol; c++) grid[r, c] = value; }
		}
		public string Clip { get { return Convert.ToString(Data); } set { Data = value; } }
		public CellStyle Style
		{
			get { return grid.GetCellStyle(TopRow, LeftCol); }
			set { for (int r = TopRow; r <= BottomRow; r++) for (int c = LeftCol; c <= RightCol; c++) grid.SetCellStyle(r, c, value); }
		}
		public CellStyle StyleNew
		{
			get
			{
				var s = new CellStyle(); var old = grid.GetCellStyle(TopRow, LeftCol); if (old != null) old.MergeInto(s);
				Style = s; return s;
			}
		}
		public void Normalize() { int a = TopRow, b = BottomRow, c = LeftCol, d = RightCol; r1 = a; r2 = b; c1 = c; c2 = d; }
	}

	public class CellRangeCollection : IEnumerable
	{
		private readonly List<CellRange> _list = new List<CellRange>();
		private readonly C1FlexGridBase _grid;
		internal CellRangeCollection(C1FlexGridBase g) { _grid = g; }
		public int Count { get { return _list.Count; } }
		public CellRange this[int i] { get { return _list[i]; } }
		public int Add(CellRange rg) { var c = new CellRange(_grid, rg.r1, rg.c1, rg.r2, rg.c2); c.Normalize(); _list.Add(c); _grid.Invalidate(); return _list.Count - 1; }
		public int Add(int r1, int c1, int r2, int c2) { return Add(new CellRange(_grid, r1, c1, r2, c2)); }
		public void Remove(int i) { _list.RemoveAt(i); _grid.Invalidate(); }
		public void RemoveAt(int i) { Remove(i); }
		public void Clear() { _list.Clear(); _grid.Invalidate(); }
		public int IndexOf(int row, int col) { for (int i = 0; i < _list.Count; i++) if (_list[i].Contains(row, col)) return i; return -1; }
		public IEnumerator GetEnumerator() { return _list.GetEnumerator(); }
	}

	public class GridGlyphs
	{
		private readonly Dictionary<GlyphEnum, Image> _map = new Dictionary<GlyphEnum, Image>();
		private readonly Control _owner;
		internal GridGlyphs(Control owner) { _owner = owner; }
		public Image this[GlyphEnum g] { get { Image i; return _map.TryGetValue(g, out i) ? i : null; } set { _map[g] = value; _owner.Invalidate(); } }
	}

	public class HitTestInfo
	{
		internal HitTestInfo(int row, int col, HitTestTypeEnum type, Point pt) { Row = row; Column = col; Type = type; Point = pt; X = pt.X; Y = pt.Y; }
		public int Row { get; private set; }
		public int Column { get; private set; }
		public HitTestTypeEnum Type { get; private set; }
		public Point Point { get; private set; }
		public int X { get; private set; }
		public int Y { get; private set; }
	}

	public class RowColEventArgs : EventArgs
	{
		public RowColEventArgs(int row, int col) { Row = row; Col = col; }
		public int Row { get; private set; }
		public int Col { get; private set; }
		public bool Cancel { get; set; }
	}
	public class RangeEventArgs : EventArgs
	{
		public RangeEventArgs(CellRange oldRange, CellRange newRange) { OldRange = oldRange; NewRange = newRange; }
		public CellRange OldRange { get; private set; }
		public CellRange NewRange { get; private set; }
		public bool Cancel { get; set; }
	}
	public class KeyPressEditEventArgs : KeyPressEventArgs
	{
		public KeyPressEditEventArgs(int row, int col, char keyChar) : base(keyChar) { Row = row; Col = col; }
		public int Row { get; private set; }
		public int Col { get; private set; }
	}
	public class KeyEditEventArgs : KeyEventArgs
	{
		public KeyEditEventArgs(int row, int col, Keys keyData) : base(keyData) { Row = row; Col = col; }
		public int Row { get; private set; }
		public int Col { get; private set; }
	}
	public class SortColEventArgs : EventArgs
	{
		public SortColEventArgs(int col, SortFlags order) { Col = col; Order = order; }
		public int Col { get; private set; }
		public SortFlags Order { get; set; }
		public bool Cancel { get; set; }
		public bool Handled { get; set; }
	}
	public class DragRowColEventArgs : EventArgs
	{
		public DragRowColEventArgs(int row, int position) { Row = row; Col = row; Position = position; }
		public int Row { get; private set; }
		public int Col { get; private set; }
		public int Position { get; set; }
		public bool Cancel { get; set; }
	}
	public class BeforeMouseDownEventArgs : EventArgs
	{
		public BeforeMouseDownEventArgs(MouseButtons button, int clicks, int x, int y, int delta) { Button = button; Clicks = clicks; X = x; Y = y; Delta = delta; }
		public MouseButtons Button { get; private set; }
		public int Clicks { get; private set; }
		public int X { get; private set; }
		public int Y { get; private set; }
		public int Delta { get; private set; }
		public bool Cancel { get; set; }
	}
	public class OwnerDrawCellEventArgs : EventArgs
	{
		private readonly C1FlexGridBase _grid;
		internal bool drawn;
		internal OwnerDrawCellEventArgs(C1FlexGridBase grid, Graphics g, int row, int col, CellStyle style, Rectangle bounds, string text, Image image)
		{ _grid = grid; Graphics = g; Row = row; Col = col; Style = style; Bounds = bounds; Text = text; Image = image; }
		public Graphics Graphics { get; private set; }
		public int Row { get; private set; }
		public int Col { get; private set; }
		public CellStyle Style { get; set; }
		public Rectangle Bounds { get; private set; }
		public string Text { get; set; }
		public Image Image { get; set; }
		public bool Handled { get; set; }
		public void DrawCell() { _grid.PaintCell(Graphics, Row, Col, Style, Bounds, Text, Image); drawn = true; }
		/// <summary>
		/// This stub ignores the flags and paints the whole cell; C1FlexGrid paints only the parts
		/// the flags name, such as just the background or just the content.
		/// </summary>
		public void DrawCell(DrawCellFlags flags) { DrawCell(); }
	}
	[Flags] public enum DrawCellFlags { Background = 1, Border = 2, Content = 4, All = 7 }

	public delegate void RowColEventHandler(object sender, RowColEventArgs e);
	public delegate void RangeEventHandler(object sender, RangeEventArgs e);
	public delegate void KeyPressEditEventHandler(object sender, KeyPressEditEventArgs e);
	public delegate void KeyEditEventHandler(object sender, KeyEditEventArgs e);
	public delegate void SortColEventHandler(object sender, SortColEventArgs e);
	public delegate void DragRowColEventHandler(object sender, DragRowColEventArgs e);
	public delegate void BeforeMouseDownEventHandler(object sender, BeforeMouseDownEventArgs e);
	public delegate void OwnerDrawCellEventHandler(object sender, OwnerDrawCellEventArgs e);

	public class C1FlexGridBase : Control, ISupportInitialize
	{
		private readonly VScrollBar _vs = new VScrollBar();
		private readonly HScrollBar _hs = new HScrollBar();
		private TextBox _editor;
		private int _row = -1, _col = -1, _rowSel = -1, _colSel = -1, _leftCol;
		private int _updating, _mouseRow = -1, _mouseCol = -1, _resizeCol = -1, _resizeX, _dragRow = -1;
		private bool _inSelect, _cursorCleared;
		private ScrollBars _scrollBars = ScrollBars.Both;

		public C1FlexGridBase()
		{
			SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint | ControlStyles.ResizeRedraw | ControlStyles.Selectable, true);
			Rows = new RowCollection(this); Cols = new ColumnCollection(this);
			Styles = new CellStyleCollection(); MergedRanges = new CellRangeCollection(this); Glyphs = new GridGlyphs(this);
			BackColor = SystemColors.Window;
			_vs.Dock = DockStyle.Right; _hs.Dock = DockStyle.Bottom; _vs.Visible = _hs.Visible = false;
			_vs.Scroll += (s, e) => ScrollTo(_vs.Value, _leftCol);
			_hs.Scroll += (s, e) => ScrollTo(TopRow, _hs.Value);
			Controls.Add(_vs); Controls.Add(_hs);
			Rows.Count = 50; Rows.Fixed = 1; Cols.Count = 10; Cols.Fixed = 1;
			_row = Rows.Count > 1 ? 1 : -1; _col = Cols.Count > 1 ? 1 : -1; _rowSel = _row; _colSel = _col;
		}

		public RowCollection Rows { get; private set; }
		public ColumnCollection Cols { get; private set; }
		public CellStyleCollection Styles { get; private set; }
		public CellRangeCollection MergedRanges { get; private set; }
		public GridGlyphs Glyphs { get; private set; }
		public string ColumnInfo { get { return _columnInfo; } set { _columnInfo = value; ApplyColumnInfo(value); } }
		private string _columnInfo;

		// "count,fixed,…,defaultWidth,Columns:0{Name:"x";Caption:"X";Width:80;Visible:False;DataType:System.Boolean;}\t1{…}"
		private void ApplyColumnInfo(string info)
		{
			if (string.IsNullOrEmpty(info)) return;
			int at = info.IndexOf("Columns:", StringComparison.Ordinal);
			string[] head = (at < 0 ? info : info.Substring(0, at)).Split(',');
			int n;
			if (head.Length > 0 && int.TryParse(head[0], out n)) Cols.Count = n;
			if (head.Length > 1 && int.TryParse(head[1], out n)) Cols.Fixed = n;
			if (at < 0) return;
			foreach (string part in info.Substring(at + 8).Split('\t'))
			{
				int open = part.IndexOf('{');
				if (open < 0 || !int.TryParse(part.Substring(0, open), out n) || n >= Cols.Count) continue;
				Column col = Cols[n];
				foreach (string item in part.Substring(open + 1).TrimEnd('}').Split(';'))
				{
					int colon = item.IndexOf(':');
					if (colon < 0) continue;
					string key = item.Substring(0, colon).Trim(), val = item.Substring(colon + 1).Trim().Trim('"');
					if (key == "Name") col.Name = val;
					else if (key == "Caption") col.Caption = val;
					else if (key == "Width" && int.TryParse(val, out int w)) col.Width = w;
					else if (key == "Visible") col.Visible = !val.Equals("False", StringComparison.OrdinalIgnoreCase);
					else if (key == "DataType") col.DataType = Type.GetType(val);
				}
			}
		}
		/// <summary>
		/// StyleInfo is only stored in this stub and no style changes; C1FlexGrid parses the string
		/// and applies the styles it describes.
		/// </summary>
		public string StyleInfo { get; set; }
		public ScrollFlags ScrollOptions { get; set; }
		public ScrollBars ScrollBars { get { return _scrollBars; } set { _scrollBars = value; Relayout(); } }
		public bool AllowEditing { get; set; } = true;
		/// <summary>
		/// In this stub, Columns and Both allow no column dragging, because only row-header drags
		/// are handled on mouse down and up; C1FlexGrid lets the user drag columns to new positions
		/// with these values.
		/// </summary>
		public AllowDraggingEnum AllowDragging { get; set; } = AllowDraggingEnum.Columns;
		public AllowMergingEnum AllowMerging { get; set; }
		public AllowSortingEnum AllowSorting { get; set; } = AllowSortingEnum.SingleColumn;
		public AllowResizingEnum AllowResizing { get; set; } = AllowResizingEnum.Columns;
		public SelectionModeEnum SelectionMode { get; set; }
		public DrawModeEnum DrawMode { get; set; }
		public KeyActionEnum KeyActionEnter { get; set; } = KeyActionEnum.MoveDown;
		public KeyActionEnum KeyActionTab { get; set; } = KeyActionEnum.None;
		public FocusRectEnum FocusRect { get; set; } = FocusRectEnum.Light;
		public HighLightEnum HighLight { get; set; } = HighLightEnum.Always;
		public BorderStyleEnum BorderStyle { get; set; } = BorderStyleEnum.Fixed3D;
		public bool ShowCursor { get; set; }
		public bool ExtendLastCol { get; set; }
		public bool ShowCellLabels { get; set; }
		public bool AutoResize { get; set; }
		/// <summary>
		/// AllowAddNew and AllowDelete are only stored in this stub: no new-row template row
		/// appears and the Delete key removes no row, unlike C1FlexGrid with these set.
		/// </summary>
		public bool AllowAddNew { get; set; }
		public bool AllowDelete { get; set; }
		public Control Editor { get { return _editor != null && _editor.Visible ? _editor : null; } }

		public event RowColEventHandler BeforeRowColChange, AfterRowColChange, StartEdit, AfterEdit, LeaveEdit, ValidateEdit, CellChanged, CellChecked, MouseEnterCell, MouseLeaveCell, BeforeResizeColumn, AfterResizeColumn;
		public event RangeEventHandler BeforeSelChange, AfterSelChange, BeforeScroll, AfterScroll;
		public event EventHandler SelChange, RowColChange, ChangeEdit, SetupEditor;
		public event KeyPressEditEventHandler KeyPressEdit;
		public event KeyEditEventHandler KeyDownEdit, KeyUpEdit;
		public event SortColEventHandler BeforeSort, AfterSort;
		public event DragRowColEventHandler BeforeDragRow, AfterDragRow;
		public event BeforeMouseDownEventHandler BeforeMouseDown, BeforeDoubleClick;
		public event OwnerDrawCellEventHandler OwnerDrawCell;

		public void BeginInit() { BeginUpdate(); }
		public void EndInit() { EndUpdate(); }
		public void BeginUpdate() { _updating++; }
		public void EndUpdate() { if (_updating > 0) _updating--; if (_updating == 0) Relayout(); }
		public bool Redraw { get { return _updating == 0; } set { if (value) EndUpdate(); else BeginUpdate(); } }

		// ---- data ----
		public object this[int row, int col]
		{
			get { var c = Cols[col]; object v; return Rows[row].data.TryGetValue(c, out v) ? v : null; }
			set { SetData(row, col, value); }
		}
		public object this[int row, string col] { get { return this[row, ColIndex(col)]; } set { this[row, ColIndex(col)] = value; } }
		private int ColIndex(string name) { int i = Cols.IndexOf(name); if (i < 0) throw new ArgumentException("Column not found: " + name); return i; }
		public object GetData(int row, int col) { return this[row, col]; }
		public object GetData(int row, string col) { return this[row, col]; }
		public bool SetData(int row, int col, object value)
		{
			var c = Cols[col]; var r = Rows[row];
			object old; r.data.TryGetValue(c, out old);
			if (value == null) r.data.Remove(c); else r.data[c] = value;
			if (!Equals(old, value)) { if (CellChanged != null) CellChanged(this, new RowColEventArgs(row, col)); Inval(); }
			return true;
		}
		public bool SetData(int row, string col, object value) { return SetData(row, ColIndex(col), value); }
		public string GetDataDisplay(int row, int col) { return FormatValue(this[row, col], GetEffectiveStyle(row, col, false)); }
		public CellRange GetCellRange(int row, int col) { return new CellRange(this, row, col, row, col); }
		public CellRange GetCellRange(int r1, int c1, int r2, int c2) { return new CellRange(this, r1, c1, r2, c2); }
		public CellStyle GetCellStyle(int row, int col) { CellStyle s; return Rows[row].cellStyles.TryGetValue(Cols[col], out s) ? s : null; }
		public void SetCellStyle(int row, int col, CellStyle s) { if (s == null) Rows[row].cellStyles.Remove(Cols[col]); else Rows[row].cellStyles[Cols[col]] = s; Inval(); }
		public void SetCellStyle(int row, int col, string name) { SetCellStyle(row, col, Styles[name]); }
		public CheckEnum GetCellCheck(int row, int col)
		{
			CheckEnum ce; if (Rows[row].checks.TryGetValue(Cols[col], out ce)) return ce;
			var v = this[row, col]; return v is bool ? ((bool)v ? CheckEnum.Checked : CheckEnum.Unchecked) : CheckEnum.None;
		}
		public void SetCellCheck(int row, int col, CheckEnum check)
		{
			if (check == CheckEnum.None) Rows[row].checks.Remove(Cols[col]); else Rows[row].checks[Cols[col]] = check;
			Inval();
		}
		public bool IsCellCheckBox(int row, int col) { return GetCellCheck(row, col) != CheckEnum.None || Cols[col].DataType == typeof(bool); }
		public void Clear() { foreach (Row r in Rows) { r.data.Clear(); r.cellStyles.Clear(); r.checks.Clear(); } MergedRanges.Clear(); Inval(); }

		public Row AddItem(string item)
		{
			var r = Rows.Add();
			if (item != null) { var parts = item.Split('\t'); for (int c = 0; c < parts.Length && c < Cols.Count; c++) SetData(r.Index, c, parts[c]); }
			return r;
		}
		public Row AddItem(string item, int index)
		{
			var r = Rows.Insert(index);
			if (item != null) { var parts = item.Split('\t'); for (int c = 0; c < parts.Length && c < Cols.Count; c++) SetData(index, c, parts[c]); }
			return r;
		}
		public Row AddItem(params object[] items) { return AddItem(items, Rows.Count, 0); }
		public Row AddItem(object[] items, int index, int startCol)
		{
			var r = Rows.Insert(index);
			for (int c = 0; c < items.Length && startCol + c < Cols.Count; c++) SetData(index, startCol + c, items[c]);
			return r;
		}
		public void RemoveItem() { if (Rows.Count > Rows.Fixed) Rows.Remove(Rows.Count - 1); }
		public void RemoveItem(int index) { Rows.Remove(index); }

		public int FindRow(string text, int start, int col, bool caseSensitive, bool fullMatch, bool wrap)
		{
			int n = Rows.Count; if (start < 0) start = 0;
			for (int k = 0; k < n; k++)
			{
				int r = start + k; if (r >= n) { if (!wrap) break; r -= n; }
				string s = Convert.ToString(this[r, col]) ?? "";
				var cmp = caseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase;
				if (fullMatch ? string.Equals(s, text, cmp) : s.StartsWith(text ?? "", cmp)) return r;
			}
			return -1;
		}
		public int FindRow(object value, int start, int col, bool wrap)
		{
			int n = Rows.Count; if (start < 0) start = 0;
			for (int k = 0; k < n; k++)
			{
				int r = start + k; if (r >= n) { if (!wrap) break; r -= n; }
				var v = this[r, col];
				if (Equals(v, value) || (v != null && value != null && v.ToString() == value.ToString())) return r;
			}
			return -1;
		}

		public void Sort(SortFlags order, int col) { Sort(order, col, col); }
		public void Sort(SortFlags order, int col1, int col2)
		{
			int f = Rows.Fixed; var body = Rows.list.GetRange(f, Rows.Count - f);
			var cols = new List<Column>(); for (int c = Math.Min(col1, col2); c <= Math.Max(col1, col2); c++) cols.Add(Cols[c]);
			bool desc = (order & SortFlags.Descending) != 0;
			var keyed = new List<KeyValuePair<int, Row>>(); for (int i = 0; i < body.Count; i++) keyed.Add(new KeyValuePair<int, Row>(i, body[i]));
			keyed.Sort((a, b) =>
			{
				foreach (var c in cols)
				{
					object x, y; a.Value.data.TryGetValue(c, out x); b.Value.data.TryGetValue(c, out y);
					int r = CompareValues(x, y, (order & SortFlags.IgnoreCase) != 0); if (r != 0) return desc ? -r : r;
				}
				return a.Key.CompareTo(b.Key);
			});
			for (int i = 0; i < keyed.Count; i++) Rows.list[f + i] = keyed[i].Value;
			Inval();
		}
		private static int CompareValues(object x, object y, bool ignoreCase)
		{
			if (x == null || x is DBNull) return (y == null || y is DBNull) ? 0 : -1;
			if (y == null || y is DBNull) return 1;
			if (x.GetType() == y.GetType() && x is IComparable) return ((IComparable)x).CompareTo(y);
			double dx, dy;
			if (double.TryParse(x.ToString(), out dx) && double.TryParse(y.ToString(), out dy)) return dx.CompareTo(dy);
			return string.Compare(x.ToString(), y.ToString(), ignoreCase ? StringComparison.CurrentCultureIgnoreCase : StringComparison.CurrentCulture);
		}

		public CellRange GetMergedRange(int row, int col)
		{
			// This stub merges only the ranges listed in MergedRanges, whatever merge mode is set;
			// C1FlexGrid, in content-based modes such as Free, merges adjacent cells that hold
			// equal values.
			if (AllowMerging != AllowMergingEnum.None) { int i = MergedRanges.IndexOf(row, col); if (i >= 0) { var m = MergedRanges[i]; return new CellRange(this, m.r1, m.c1, m.r2, m.c2); } }
			return GetCellRange(row, col);
		}

		// ---- selection ----
		public int Row { get { return _row; } set { Select(value, _col < 0 ? Cols.Fixed : _col); } }
		public int Col { get { return _col; } set { Select(_row < 0 ? Rows.Fixed : _row, value); } }
		public int RowSel { get { return _rowSel; } set { SelectRange(_row, _col, value, _colSel); } }
		public int ColSel { get { return _colSel; } set { SelectRange(_row, _col, _rowSel, value); } }
		public CellRange Selection { get { return new CellRange(this, _row, _col, _rowSel, _colSel); } }
		public void Select(int row, int col) { SelectRange(row, col, row, col); }
		public void Select(int row, int col, bool show) { Select(row, col); if (show) ShowCell(row, col); }
		public void Select(int r1, int c1, int r2, int c2) { SelectRange(r1, c1, r2, c2); }
		public void Select(CellRange rg) { SelectRange(rg.r1, rg.c1, rg.r2, rg.c2); }
		private void SelectRange(int r1, int c1, int r2, int c2)
		{
			if (_inSelect) return;
			// a selection of no row means no cursor: rows added later do not bring one back
			if (r1 < 0) _cursorCleared = false;
			if (r1 >= Rows.Count) r1 = Rows.Count - 1; if (r2 >= Rows.Count) r2 = Rows.Count - 1;
			if (c1 >= Cols.Count) c1 = Cols.Count - 1; if (c2 >= Cols.Count) c2 = Cols.Count - 1;
			if (r1 == _row && c1 == _col && r2 == _rowSel && c2 == _colSel) return;
			_inSelect = true;
			try
			{
				if (Editor != null) FinishEditing();
				bool rcChange = r1 != _row || c1 != _col;
				if (rcChange && BeforeRowColChange != null) { var a = new RowColEventArgs(r1, c1); BeforeRowColChange(this, a); if (a.Cancel) return; }
				var ra = new RangeEventArgs(Selection, new CellRange(this, r1, c1, r2, c2));
				if (BeforeSelChange != null) { BeforeSelChange(this, ra); if (ra.Cancel) return; }
				_row = r1; _col = c1; _rowSel = r2; _colSel = c2;
				Inval();
				if (rcChange) { if (RowColChange != null) RowColChange(this, EventArgs.Empty); if (AfterRowColChange != null) AfterRowColChange(this, new RowColEventArgs(_row, _col)); }
				if (SelChange != null) SelChange(this, EventArgs.Empty);
				if (AfterSelChange != null) AfterSelChange(this, ra);
			}
			finally { _inSelect = false; }
		}
		private bool IsSelected(int row, int col)
		{
			if (_row < 0 || row < Rows.Fixed || col < Cols.Fixed) return false;
			int rt = Math.Min(_row, _rowSel), rb = Math.Max(_row, _rowSel);
			if (SelectionMode == SelectionModeEnum.Row || SelectionMode == SelectionModeEnum.RowRange || SelectionMode == SelectionModeEnum.ListBox) return row >= rt && row <= rb;
			if (SelectionMode == SelectionModeEnum.Column || SelectionMode == SelectionModeEnum.ColumnRange) return col >= Math.Min(_col, _colSel) && col <= Math.Max(_col, _colSel);
			return row >= rt && row <= rb && col >= Math.Min(_col, _colSel) && col <= Math.Max(_col, _colSel);
		}

		// ---- layout ----
		public int TopRow
		{
			get { return _top; }
			set { ScrollTo(value, _leftCol); }
		}
		private int _top = 1;
		public int LeftCol { get { return _leftCol; } set { ScrollTo(_top, value); } }
		public int BottomRow
		{
			get
			{
				int y = FixedHeight(), h = DataArea().Height, last = _top;
				for (int r = _top; r < Rows.Count; r++) { if (!Rows[r].Visible) continue; y += Rows[r].HeightDisplay; last = r; if (y >= h) break; }
				return Math.Min(last, Rows.Count - 1);
			}
		}
		public int RightCol
		{
			get
			{
				int x = FixedWidth(), w = DataArea().Width, last = _leftCol;
				for (int c = _leftCol; c < Cols.Count; c++) { if (!Cols[c].Visible) continue; x += Cols[c].WidthDisplay; last = c; if (x >= w) break; }
				return Math.Min(last, Cols.Count - 1);
			}
		}
		public int MouseRow { get { return _mouseRow; } }
		public int MouseCol { get { return _mouseCol; } }
		public Point ScrollPosition { get { return new Point(_leftCol, _top); } set { ScrollTo(value.Y, value.X); } }

		private void ScrollTo(int top, int left)
		{
			top = Math.Max(Rows.Fixed, Math.Min(top, Math.Max(Rows.Fixed, Rows.Count - 1)));
			left = Math.Max(Cols.Fixed, Math.Min(left, Math.Max(Cols.Fixed, Cols.Count - 1)));
			if (top == _top && left == _leftCol) return;
			var a = new RangeEventArgs(new CellRange(this, _top, _leftCol, _top, _leftCol), new CellRange(this, top, left, top, left));
			if (BeforeScroll != null) { BeforeScroll(this, a); if (a.Cancel) return; }
			_top = top; _leftCol = left;
			if (_editor != null && _editor.Visible) PlaceEditor();
			Relayout();
			if (AfterScroll != null) AfterScroll(this, a);
		}
		public void ShowCell(int row, int col)
		{
			if (row >= Rows.Fixed && row < Rows.Count && (row < _top || row > BottomRow))
			{
				int t = row; if (row > BottomRow) { int h = DataArea().Height - FixedHeight(); while (t > Rows.Fixed && h - Rows[t].HeightDisplay >= Rows[t - 1].HeightDisplay) { h -= Rows[t].Visible ? Rows[t].HeightDisplay : 0; t--; } }
				ScrollTo(t, _leftCol);
			}
		}
		internal void AfterShapeChange()
		{
			if (_top < Rows.Fixed) _top = Rows.Fixed;
			if (_top >= Rows.Count) _top = Math.Max(Rows.Fixed, Rows.Count - 1);
			if (_leftCol < Cols.Fixed || _leftCol >= Cols.Count) _leftCol = Cols.Fixed;
			if (_row >= Rows.Count) { _row = Rows.Count - 1; _rowSel = _row; }
			if (_col >= Cols.Count) { _col = Cols.Count - 1; _colSel = _col; }
			if (_col >= 0 && _col < Cols.Fixed && Cols.Count > Cols.Fixed) { _col = _colSel = Cols.Fixed; }
			// with no data rows there is no cursor; it comes back on the first data row when rows come back
			if (Rows.Count <= Rows.Fixed) { if (_row >= 0) _cursorCleared = true; _row = _rowSel = -1; }
			else if ((_row >= 0 && _row < Rows.Fixed) || (_row < 0 && _cursorCleared)) { _row = _rowSel = Rows.Fixed; _cursorCleared = false; if (_col < 0) _col = _colSel = Math.Min(Cols.Fixed, Cols.Count - 1); }
			Relayout();
		}
		internal void Relayout()
		{
			if (_updating > 0 || IsDisposed) return;
			int total = 0, fixedH = FixedHeight(); for (int r = Rows.Fixed; r < Rows.Count; r++) if (Rows[r].Visible) total += Rows[r].HeightDisplay;
			int totalW = 0; for (int c = Cols.Fixed; c < Cols.Count; c++) if (Cols[c].Visible) totalW += Cols[c].WidthDisplay;
			bool always = (ScrollOptions & ScrollFlags.AlwaysVisible) != 0;
			bool vOk = _scrollBars == ScrollBars.Vertical || _scrollBars == ScrollBars.Both, hOk = _scrollBars == ScrollBars.Horizontal || _scrollBars == ScrollBars.Both;
			bool needV = vOk && (always || total > ClientSize.Height - fixedH), needH = hOk && (always || totalW > ClientSize.Width - FixedWidth());
			_vs.Visible = needV; _hs.Visible = needH;
			int rowsBody = Math.Max(1, Rows.Count - Rows.Fixed);
			_vs.Minimum = Rows.Fixed; _vs.Maximum = Math.Max(Rows.Fixed, Rows.Count - 1); _vs.LargeChange = Math.Max(1, Math.Min(rowsBody, Math.Max(1, BottomRow - _top))); _vs.Value = Math.Max(_vs.Minimum, Math.Min(_top, _vs.Maximum));
			_hs.Minimum = Cols.Fixed; _hs.Maximum = Math.Max(Cols.Fixed, Cols.Count - 1); _hs.LargeChange = 1; _hs.Value = Math.Max(_hs.Minimum, Math.Min(_leftCol, _hs.Maximum));
			Invalidate();
		}
		private void Inval() { if (_updating == 0) Invalidate(); }
		private Rectangle DataArea() { return new Rectangle(0, 0, ClientSize.Width - (_vs.Visible ? _vs.Width : 0), ClientSize.Height - (_hs.Visible ? _hs.Height : 0)); }
		private int FixedHeight() { int h = 0; for (int r = 0; r < Rows.Fixed && r < Rows.Count; r++) if (Rows[r].Visible) h += Rows[r].HeightDisplay; return h; }
		private int FixedWidth() { int w = 0; for (int c = 0; c < Cols.Fixed && c < Cols.Count; c++) if (Cols[c].Visible) w += Cols[c].WidthDisplay; return w; }
		private int RowTop(int row)
		{
			if (row < Rows.Fixed) { int y = 0; for (int r = 0; r < row; r++) if (Rows[r].Visible) y += Rows[r].HeightDisplay; return y; }
			int yy = FixedHeight();
			if (row >= _top) { for (int r = _top; r < row; r++) if (Rows[r].Visible) yy += Rows[r].HeightDisplay; }
			else { for (int r = row; r < _top; r++) if (Rows[r].Visible) yy -= Rows[r].HeightDisplay; }
			return yy;
		}
		private int ColLeft(int col)
		{
			if (col < Cols.Fixed) { int x = 0; for (int c = 0; c < col; c++) if (Cols[c].Visible) x += Cols[c].WidthDisplay; return x; }
			int xx = FixedWidth();
			if (col >= _leftCol) { for (int c = _leftCol; c < col; c++) if (Cols[c].Visible) xx += Cols[c].WidthDisplay; }
			else { for (int c = col; c < _leftCol; c++) if (Cols[c].Visible) xx -= Cols[c].WidthDisplay; }
			return xx;
		}
		private int ColWidth(int col)
		{
			int w = Cols[col].Visible ? Cols[col].WidthDisplay : 0;
			if (ExtendLastCol && col == LastVisibleCol()) w = Math.Max(w, DataArea().Width - ColLeft(col));
			return w;
		}
		private int LastVisibleCol() { for (int c = Cols.Count - 1; c >= 0; c--) if (Cols[c].Visible) return c; return -1; }
		public Rectangle GetCellRect(int row, int col) { return GetCellRect(row, col, false); }
		public Rectangle GetCellRect(int row, int col, bool show)
		{
			if (show) ShowCell(row, col);
			return new Rectangle(ColLeft(col), RowTop(row), ColWidth(col), Rows[row].Visible ? Rows[row].HeightDisplay : 0);
		}
		private Rectangle RangeRect(CellRange m)
		{
			var a = GetCellRect(m.TopRow, m.LeftCol); var b = GetCellRect(m.BottomRow, m.RightCol);
			return Rectangle.FromLTRB(a.Left, a.Top, b.Right, b.Bottom);
		}

		public HitTestInfo HitTest() { return HitTest(PointToClient(Control.MousePosition)); }
		public HitTestInfo HitTest(int x, int y) { return HitTest(new Point(x, y)); }
		public HitTestInfo HitTest(Point pt)
		{
			var area = DataArea(); int row = -1, col = -1;
			if (area.Contains(pt))
			{
				for (int r = 0; r < Rows.Count; r++) { if (r >= Rows.Fixed && r < _top) { r = _top - 1; continue; } var t = RowTop(r); if (!Rows[r].Visible) continue; if (t > area.Bottom) break; if (pt.Y >= t && pt.Y < t + Rows[r].HeightDisplay) { row = r; break; } }
				for (int c = 0; c < Cols.Count; c++) { if (c >= Cols.Fixed && c < _leftCol) { c = _leftCol - 1; continue; } var l = ColLeft(c); if (!Cols[c].Visible) continue; if (l > area.Right) break; if (pt.X >= l && pt.X < l + ColWidth(c)) { col = c; break; } }
			}
			var type = HitTestTypeEnum.None;
			if (row >= 0 && col >= 0)
			{
				var rc = GetCellRect(row, col);
				if (row < Rows.Fixed && AllowResizing != AllowResizingEnum.None && Math.Abs(pt.X - rc.Right) <= 3) type = HitTestTypeEnum.ColumnResize;
				else if (row < Rows.Fixed) type = HitTestTypeEnum.ColumnHeader;
				else if (col < Cols.Fixed) type = HitTestTypeEnum.RowHeader;
				else if (IsCellCheckBox(row, col) && CheckRect(rc).Contains(pt)) type = HitTestTypeEnum.Checkbox;
				else type = HitTestTypeEnum.Cell;
			}
			return new HitTestInfo(row, col, type, pt);
		}
		private static Rectangle CheckRect(Rectangle cell) { return new Rectangle(cell.X + (cell.Width - 13) / 2, cell.Y + (cell.Height - 13) / 2, 13, 13); }

		// ---- painting ----
		internal CellStyle GetEffectiveStyle(int row, int col, bool withSelection)
		{
			var s = new CellStyle(); Styles.Normal.MergeInto(s);
			bool fixedCell = row < Rows.Fixed || col < Cols.Fixed;
			if (fixedCell) Styles.Fixed.MergeInto(s);
			else if (((row - Rows.Fixed) & 1) == 1) Styles.Alternate.MergeInto(s);
			if (Cols[col].Style != null) Cols[col].Style.MergeInto(s);
			if (Rows[row].Style != null) Rows[row].Style.MergeInto(s);
			var cs = GetCellStyle(row, col); if (cs != null) cs.MergeInto(s);
			if (withSelection && !fixedCell && HighLight != HighLightEnum.Never && (HighLight == HighLightEnum.Always || Focused) && IsSelected(row, col)
				&& !(SelectionMode != SelectionModeEnum.Row && SelectionMode != SelectionModeEnum.RowRange && SelectionMode != SelectionModeEnum.ListBox && row == _row && col == _col && _row == _rowSel && _col == _colSel && FocusRect != FocusRectEnum.None))
				Styles.Highlight.MergeInto(s);
			if (s.Font == null) s.Font = Font;
			s.resolved = true;
			return s;
		}
		private string FormatValue(object v, CellStyle s)
		{
			if (v == null || v is DBNull) return "";
			if (v is bool) return "";
			if (!string.IsNullOrEmpty(s.Format) && v is IFormattable) return ((IFormattable)v).ToString(s.Format, CultureInfo.CurrentCulture);
			return v.ToString();
		}
		protected override void OnPaint(PaintEventArgs pe)
		{
			var g = pe.Graphics; var area = DataArea();
			g.Clear(BackColor);
			if (Rows.Count == 0 || Cols.Count == 0) return;
			var painted = new HashSet<int>();
			var rowsToPaint = new List<int>(); for (int r = 0; r < Rows.Fixed; r++) rowsToPaint.Add(r);
			int bottom = BottomRow; for (int r = _top; r <= bottom && r < Rows.Count; r++) rowsToPaint.Add(r);
			var colsToPaint = new List<int>(); for (int c = 0; c < Cols.Fixed; c++) colsToPaint.Add(c);
			int right = RightCol; for (int c = _leftCol; c <= right && c < Cols.Count; c++) colsToPaint.Add(c);
			// scrollable cells first, then fixed ones on top
			for (int pass = 0; pass < 2; pass++)
				foreach (int r in rowsToPaint)
				{
					if (!Rows[r].Visible) continue;
					foreach (int c in colsToPaint)
					{
						if (!Cols[c].Visible) continue;
						bool isFixed = r < Rows.Fixed || c < Cols.Fixed;
						if ((pass == 0) == isFixed) continue;
						Rectangle rc; int ar = r, ac = c;
						if (AllowMerging != AllowMergingEnum.None)
						{
							int mi = MergedRanges.IndexOf(r, c);
							if (mi >= 0)
							{
								if (!painted.Add(mi)) continue;
								var m = MergedRanges[mi]; ar = m.TopRow; ac = m.LeftCol; rc = RangeRect(m);
							}
							else rc = GetCellRect(r, c);
						}
						else rc = GetCellRect(r, c);
						if (rc.Width <= 0 || rc.Height <= 0) continue;
						var clip = isFixed ? area : Rectangle.FromLTRB(FixedWidth(), FixedHeight(), area.Right, area.Bottom);
						g.SetClip(Rectangle.Intersect(clip, area));
						DrawOne(g, ar, ac, rc);
					}
				}
			g.ResetClip();
			if (Focused && FocusRect != FocusRectEnum.None && _row >= Rows.Fixed && _col >= Cols.Fixed && _row < Rows.Count && _col < Cols.Count && Editor == null)
			{
				var fr = GetMergedRange(_row, _col); var rr = RangeRect(fr); rr.Width -= 1; rr.Height -= 1;
				ControlPaint.DrawFocusRectangle(g, rr);
			}
			if (BorderStyle != BorderStyleEnum.None) ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid);
		}
		private void DrawOne(Graphics g, int r, int c, Rectangle rc)
		{
			var style = GetEffectiveStyle(r, c, true);
			var text = FormatValue(this[r, c], style);
			Image img = (c < Cols.Fixed && r >= Rows.Fixed && r == _row && ShowCursor) ? Glyphs[GlyphEnum.DBCursor] : null;
			if (DrawMode == DrawModeEnum.OwnerDraw && OwnerDrawCell != null)
			{
				var e = new OwnerDrawCellEventArgs(this, g, r, c, style, rc, text, img);
				OwnerDrawCell(this, e);
				if (e.Handled || e.drawn) return;
				style = e.Style ?? style; text = e.Text; img = e.Image;
			}
			PaintCell(g, r, c, style, rc, text, img);
		}
		internal void PaintCell(Graphics g, int r, int c, CellStyle style, Rectangle rc, string text, Image img)
		{
			if (style == null) style = GetEffectiveStyle(r, c, true);
			else if (!style.resolved)
			{
				// a style given by the caller holds only what it sets; the rest comes from the grid's own styles
				var s = new CellStyle(); Styles.Normal.MergeInto(s);
				if (r < Rows.Fixed || c < Cols.Fixed) Styles.Fixed.MergeInto(s);
				style.MergeInto(s); if (s.Font == null) s.Font = Font; s.resolved = true; style = s;
			}
			using (var b = new SolidBrush(style.BackColor.IsEmpty ? BackColor : style.BackColor)) g.FillRectangle(b, rc);
			if (style.Border.Style != BorderStyleEnum.None)
				using (var p = new Pen(style.Border.Color)) { g.DrawLine(p, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1); g.DrawLine(p, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1); }
			var inner = Rectangle.Inflate(rc, -2, -1);
			if (img != null) { g.DrawImage(img, inner.X, inner.Y + (inner.Height - img.Height) / 2, img.Width, img.Height); inner.X += img.Width + 2; inner.Width -= img.Width + 2; }
			var chk = (r < Rows.Count && c < Cols.Count) ? GetCellCheck(r, c) : CheckEnum.None;
			if (chk != CheckEnum.None)
			{
				var st = chk == CheckEnum.Checked || chk == CheckEnum.TSChecked ? ButtonState.Checked : chk == CheckEnum.Grayed || chk == CheckEnum.TSGrayed ? ButtonState.Inactive : ButtonState.Normal;
				var cr = CheckRect(rc); ControlPaint.DrawCheckBox(g, cr, st | ButtonState.Flat);
				if (string.IsNullOrEmpty(text)) return;
				inner.X = cr.Right + 2; inner.Width = rc.Right - inner.X;
			}
			if (string.IsNullOrEmpty(text)) return;
			var flags = TextFormatFlags.NoPrefix | (style.WordWrap ? TextFormatFlags.WordBreak : TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis);
			var a = style.TextAlign;
			if (a >= TextAlignEnum.GeneralTop) { object v = this[r, c]; bool num = v is IConvertible && !(v is string) && !(v is bool) && !(v is DateTime); a = (TextAlignEnum)((num ? 6 : 0) + (a - TextAlignEnum.GeneralTop)); }
			int h = (int)a / 3, vpos = (int)a % 3;
			flags |= h == 0 ? TextFormatFlags.Left : h == 1 ? TextFormatFlags.HorizontalCenter : TextFormatFlags.Right;
			flags |= vpos == 0 ? TextFormatFlags.Top : vpos == 1 ? TextFormatFlags.VerticalCenter : TextFormatFlags.Bottom;
			TextRenderer.DrawText(g, text, style.Font ?? Font, inner, style.ForeColor.IsEmpty ? ForeColor : style.ForeColor, flags);
		}

		// ---- mouse ----
		protected override void OnMouseDown(MouseEventArgs e)
		{
			var ht = HitTest(e.Location);
			SetMouseCell(ht.Row, ht.Column);
			if (BeforeMouseDown != null) { var a = new BeforeMouseDownEventArgs(e.Button, e.Clicks, e.X, e.Y, e.Delta); BeforeMouseDown(this, a); if (a.Cancel) return; }
			if (!Focused) Focus();
			if (e.Button == MouseButtons.Left)
			{
				if (ht.Type == HitTestTypeEnum.ColumnResize)
				{
					var a = new RowColEventArgs(-1, ht.Column); if (BeforeResizeColumn != null) BeforeResizeColumn(this, a);
					if (!a.Cancel) { _resizeCol = ht.Column; _resizeX = e.X; }
				}
				else if (ht.Type == HitTestTypeEnum.ColumnHeader && AllowSorting != AllowSortingEnum.None && ht.Row == Rows.Fixed - 1 && ht.Column >= Cols.Fixed) SortByHeader(ht.Column);
				else if (ht.Type == HitTestTypeEnum.RowHeader && (AllowDragging == AllowDraggingEnum.Rows || AllowDragging == AllowDraggingEnum.Both)) { _dragRow = ht.Row; SelectRow(ht.Row); }
				else if (ht.Row >= Rows.Fixed && ht.Column >= 0)
				{
					int col = Math.Max(ht.Column, Cols.Fixed);
					if ((ModifierKeys & Keys.Shift) != 0 && _row >= 0) SelectRange(_row, _col, ht.Row, col); else Select(ht.Row, col);
					if (ht.Type == HitTestTypeEnum.Checkbox && AllowEditing && Cols[ht.Column].AllowEditing && _row == ht.Row) ToggleCheck(ht.Row, ht.Column);
				}
			}
			else if (ht.Row >= Rows.Fixed && ht.Column >= Cols.Fixed && !IsSelected(ht.Row, ht.Column)) Select(ht.Row, ht.Column);
			base.OnMouseDown(e);
		}
		private void SelectRow(int row) { Select(row, Math.Max(_col, Cols.Fixed)); }
		private void ToggleCheck(int row, int col)
		{
			var chk = GetCellCheck(row, col); bool on = !(chk == CheckEnum.Checked || chk == CheckEnum.TSChecked);
			var sa = new RowColEventArgs(row, col); if (StartEdit != null) StartEdit(this, sa); if (sa.Cancel) return;
			if (this[row, col] is bool || Cols[col].DataType == typeof(bool)) SetData(row, col, on);
			if (Rows[row].checks.ContainsKey(Cols[col])) SetCellCheck(row, col, on ? CheckEnum.Checked : CheckEnum.Unchecked);
			if (AfterEdit != null) AfterEdit(this, new RowColEventArgs(row, col));
			if (CellChecked != null) CellChecked(this, new RowColEventArgs(row, col));
			Inval();
		}
		private void SortByHeader(int col)
		{
			var prev = Cols[col].UserData as string;
			var order = prev == "A" ? SortFlags.Descending : SortFlags.Ascending;
			var a = new SortColEventArgs(col, order); if (BeforeSort != null) BeforeSort(this, a); if (a.Cancel) return;
			if (!a.Handled) Sort(a.Order, col);
			Cols[col].UserData = a.Order == SortFlags.Descending ? "D" : "A";
			if (AfterSort != null) AfterSort(this, a);
		}
		protected override void OnMouseMove(MouseEventArgs e)
		{
			if (_resizeCol >= 0) { Cols[_resizeCol].Width = Math.Max(2, Cols[_resizeCol].WidthDisplay + e.X - _resizeX); _resizeX = e.X; }
			var ht = HitTest(e.Location);
			Cursor = (_resizeCol >= 0 || ht.Type == HitTestTypeEnum.ColumnResize) ? Cursors.VSplit : Cursors.Default;
			SetMouseCell(ht.Row, ht.Column);
			base.OnMouseMove(e);
		}
		private void SetMouseCell(int row, int col)
		{
			if (row == _mouseRow && col == _mouseCol) return;
			if (_mouseRow >= 0 && _mouseCol >= 0 && MouseLeaveCell != null) MouseLeaveCell(this, new RowColEventArgs(_mouseRow, _mouseCol));
			_mouseRow = row; _mouseCol = col;
			if (row >= 0 && col >= 0 && MouseEnterCell != null) MouseEnterCell(this, new RowColEventArgs(row, col));
		}
		protected override void OnMouseLeave(EventArgs e) { SetMouseCell(-1, -1); base.OnMouseLeave(e); }
		protected override void OnMouseUp(MouseEventArgs e)
		{
			if (_resizeCol >= 0) { int c = _resizeCol; _resizeCol = -1; if (AfterResizeColumn != null) AfterResizeColumn(this, new RowColEventArgs(-1, c)); }
			if (_dragRow >= 0)
			{
				int from = _dragRow; _dragRow = -1; var ht = HitTest(e.Location);
				if (ht.Row >= Rows.Fixed && ht.Row != from)
				{
					var a = new DragRowColEventArgs(from, ht.Row); if (BeforeDragRow != null) BeforeDragRow(this, a);
					if (!a.Cancel) { Rows.Move(from, a.Position); Select(a.Position, Math.Max(_col, Cols.Fixed)); if (AfterDragRow != null) AfterDragRow(this, a); }
				}
			}
			base.OnMouseUp(e);
		}
		protected override void OnMouseWheel(MouseEventArgs e)
		{
			if (_vs.Visible) ScrollTo(_top - Math.Sign(e.Delta) * 3, _leftCol);
			base.OnMouseWheel(e);
		}
		protected override void OnDoubleClick(EventArgs e)
		{
			var p = PointToClient(MousePosition);
			if (BeforeDoubleClick != null) { var a = new BeforeMouseDownEventArgs(MouseButtons.Left, 2, p.X, p.Y, 0); BeforeDoubleClick(this, a); if (a.Cancel) return; }
			base.OnDoubleClick(e);
			var ht = HitTest(p);
			if (ht.Type == HitTestTypeEnum.Cell && ht.Row == _row && ht.Column == _col) StartEditing(_row, _col);
		}
		protected override void OnGotFocus(EventArgs e) { Inval(); base.OnGotFocus(e); }
		protected override void OnLostFocus(EventArgs e) { Inval(); base.OnLostFocus(e); }
		protected override void OnSizeChanged(EventArgs e) { base.OnSizeChanged(e); Relayout(); }

		// ---- keyboard ----
		protected override bool IsInputKey(Keys keyData)
		{
			switch (keyData & Keys.KeyCode) { case Keys.Up: case Keys.Down: case Keys.Left: case Keys.Right: case Keys.PageUp: case Keys.PageDown: case Keys.Home: case Keys.End: return true; case Keys.Enter: return KeyActionEnter != KeyActionEnum.None; case Keys.Tab: return KeyActionTab != KeyActionEnum.None; }
			return base.IsInputKey(keyData);
		}
		protected override void OnKeyDown(KeyEventArgs e)
		{
			base.OnKeyDown(e);
			if (e.Handled || _row < 0) return;
			int r = _row, c = _col;
			// Tab has no case here, so in this stub a KeyActionTab of MoveAcross moves nothing;
			// C1FlexGrid moves the cursor to the next column with it.
			switch (e.KeyCode)
			{
				case Keys.Up: r = PrevVisibleRow(r); break;
				case Keys.Down: r = NextVisibleRow(r); break;
				case Keys.Left: if (c > Cols.Fixed) c--; break;
				case Keys.Right: if (c < Cols.Count - 1) c++; break;
				case Keys.PageDown: r = Math.Min(Rows.Count - 1, r + Math.Max(1, BottomRow - _top)); break;
				case Keys.PageUp: r = Math.Max(Rows.Fixed, r - Math.Max(1, BottomRow - _top)); break;
				case Keys.Home: c = Cols.Fixed; break;
				case Keys.End: c = Cols.Count - 1; break;
				case Keys.Enter: if (KeyActionEnter == KeyActionEnum.MoveDown) r = NextVisibleRow(r); else if (KeyActionEnter == KeyActionEnum.MoveAcross && c < Cols.Count - 1) c++; break;
				case Keys.F2: StartEditing(_row, _col); return;
				case Keys.Space: if (IsCellCheckBox(_row, _col) && AllowEditing) ToggleCheck(_row, _col); return;
				default: return;
			}
			if (e.Shift && SelectionMode != SelectionModeEnum.Cell && SelectionMode != SelectionModeEnum.Row) SelectRange(_row, _col, r, c); else Select(r, c);
			ShowCell(r, c);
			e.Handled = true;
		}
		private int NextVisibleRow(int r) { for (int i = r + 1; i < Rows.Count; i++) if (Rows[i].Visible) return i; return r; }
		private int PrevVisibleRow(int r) { for (int i = r - 1; i >= Rows.Fixed; i--) if (Rows[i].Visible) return i; return r; }
		protected override void OnKeyPress(KeyPressEventArgs e)
		{
			base.OnKeyPress(e);
			if (e.Handled || char.IsControl(e.KeyChar) || _row < Rows.Fixed || IsCellCheckBox(_row, _col)) return;
			if (!StartEditing(_row, _col)) return;
			e.Handled = true;
			if (KeyPressEdit != null) { var a = new KeyPressEditEventArgs(_row, _col, e.KeyChar); KeyPressEdit(this, a); if (a.Handled) return; }
			_editor.Text = e.KeyChar.ToString(); _editor.SelectionStart = 1;
		}

		// ---- editing ----
		public bool StartEditing() { return StartEditing(_row, _col); }
		public bool StartEditing(int row, int col)
		{
			if (!AllowEditing || row < Rows.Fixed || col < Cols.Fixed || row >= Rows.Count || col >= Cols.Count || !Cols[col].AllowEditing || !Rows[row].AllowEditing) return false;
			if (row != _row || col != _col) Select(row, col);
			var a = new RowColEventArgs(row, col); if (StartEdit != null) StartEdit(this, a); if (a.Cancel) return false;
			if (_editor == null)
			{
				_editor = new TextBox { BorderStyle = System.Windows.Forms.BorderStyle.None, Visible = false, Multiline = false };
				_editor.KeyDown += Editor_KeyDown; _editor.KeyUp += (s, e) => { if (KeyUpEdit != null) KeyUpEdit(this, new KeyEditEventArgs(_row, _col, e.KeyData)); };
				_editor.KeyPress += Editor_KeyPress;
				_editor.TextChanged += (s, e) => { if (_editor.Visible && ChangeEdit != null) ChangeEdit(this, EventArgs.Empty); };
				_editor.LostFocus += (s, e) => { if (_editor.Visible && !ContainsFocus) FinishEditing(); };
				Controls.Add(_editor);
			}
			var style = GetEffectiveStyle(row, col, false);
			_editor.Font = style.Font ?? Font; _editor.BackColor = style.BackColor.IsEmpty ? SystemColors.Window : style.BackColor;
			_editor.Text = Convert.ToString(this[row, col]);
			_editor.Tag = new Point(col, row);
			PlaceEditor();
			_editor.Visible = true; _editor.BringToFront(); _editor.Focus(); _editor.SelectAll();
			if (SetupEditor != null) SetupEditor(this, EventArgs.Empty);
			return true;
		}
		private void PlaceEditor()
		{
			var p = (Point)_editor.Tag; var rc = RangeRect(GetMergedRange(p.Y, p.X));
			_editor.Bounds = new Rectangle(rc.X + 1, rc.Y + Math.Max(1, (rc.Height - _editor.PreferredHeight) / 2), Math.Max(4, rc.Width - 2), Math.Min(rc.Height - 1, _editor.PreferredHeight));
		}
		private void Editor_KeyDown(object sender, KeyEventArgs e)
		{
			var p = (Point)_editor.Tag;
			if (KeyDownEdit != null) { var a = new KeyEditEventArgs(p.Y, p.X, e.KeyData); KeyDownEdit(this, a); if (a.Handled) { e.Handled = true; return; } }
			if (e.KeyCode == Keys.Escape) { CancelEdit(); e.Handled = true; }
			else if (e.KeyCode == Keys.Enter || e.KeyCode == Keys.Tab || e.KeyCode == Keys.Up || e.KeyCode == Keys.Down)
			{
				e.Handled = e.SuppressKeyPress = true; FinishEditing(); Focus();
				OnKeyDown(new KeyEventArgs(e.KeyData));
			}
		}
		private void Editor_KeyPress(object sender, KeyPressEventArgs e)
		{
			var p = (Point)_editor.Tag;
			if (KeyPressEdit != null) { var a = new KeyPressEditEventArgs(p.Y, p.X, e.KeyChar); KeyPressEdit(this, a); e.KeyChar = a.KeyChar; e.Handled = a.Handled; }
		}
		public bool FinishEditing() { return FinishEditing(false); }
		public bool FinishEditing(bool cancel)
		{
			if (_editor == null || !_editor.Visible) return true;
			var p = (Point)_editor.Tag; int row = p.Y, col = p.X;
			if (!cancel)
			{
				var v = new RowColEventArgs(row, col); if (ValidateEdit != null) ValidateEdit(this, v); if (v.Cancel) return false;
			}
			_editor.Visible = false;
			if (!cancel && row < Rows.Count && col < Cols.Count)
			{
				object val = _editor.Text; var t = Cols[col].DataType;
				if (t != null && t != typeof(string)) { try { val = _editor.Text.Length == 0 ? null : Convert.ChangeType(_editor.Text, t); } catch (Exception) { } }
				SetData(row, col, val);
				if (AfterEdit != null) AfterEdit(this, new RowColEventArgs(row, col));
			}
			if (LeaveEdit != null) LeaveEdit(this, new RowColEventArgs(row, col));
			if (ContainsFocus) Focus();
			Inval();
			return true;
		}
		private void CancelEdit() { FinishEditing(true); }
	}

	public class C1FlexGrid : C1FlexGridBase
	{
	}
}

namespace C1.Win.C1FlexGrid.Util
{
	internal static class NamespaceHolder { }
}
