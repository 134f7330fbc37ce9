namespace EvviZo {
	using g;
	using w;
	using System;
	using System.Data;
	using System.Drawing;
	using System.Windows.Forms;
	using C1.Win.C1FlexGrid;
	using Microsoft.VisualBasic;
	using Microsoft.VisualBasic.CompilerServices;

	public partial class DialogFirstVisitReserveMail {
		// The constructor's name for InitializeComponent.
		private void wdz() {
			this.InitializeComponent();
		}

		// Load: today's first-visit reservations of the caller's owner.
		private void LoadTodaysMailList() {
			this.tbx_date.Text = DateAndTime.Today.ToString("yyyy/MM/dd");
			if (this.source_row != null && this.source_row.Table.Columns.Count > 0) {
				this.LoadOwnerData(Conversions.ToString(this.source_row[0]));
			}
			this.DrawMailList();
		}

		// Shown
		private void Qo(object sender, EventArgs e) {
			this.c1fg_mail.Focus();
		}

		// Showing already added mails too redraws the list.
		private void Qp(object sender, EventArgs e) {
			this.DrawMailList();
		}

		private void Qk(object sender, EventArgs e) {
			this.lbl_date.Text = this.tbx_date.Text;
		}

		// 本日
		private void e(object sender, EventArgs ev) {
			this.tbx_date.Text = DateAndTime.Today.ToString("yyyy/MM/dd");
		}

		private void Qn(object sender, EventArgs ev) {
			TextBox tbx = this.tbx_date;
			FormCalendar dlg = new FormCalendar(this.btn_calendar.PointToScreen(new Point(0, this.btn_calendar.Height)), ref tbx);
			dlg.ShowDialog(this);
		}

		// The selected mail row is drawn in the "current" colour.
		private void QZ(object sender, EventArgs ev) {
			this.c1fg_mail.Invalidate();
		}

		private void x(object sender, OwnerDrawCellEventArgs ev) {
			C1FlexGrid grid = (C1FlexGrid)sender;
			if (ev.Row >= grid.Rows.Fixed && ev.Row == grid.Row) {
				ev.Style = grid.Styles[this.COLOR_BG_CURR];
			}
		}

		// The pet list is read only; its selection does not move.
		private void g(object sender, RangeEventArgs ev) {
			ev.Cancel = true;
		}

		// The mail list: one row a send entry, up to five (send_list), with a sent button.
		private void FillMailGrid(DataRow[] rows) {
			foreach (SentButton b in this.sent_buttons) {
				b.Delete();
			}
			this.sent_buttons.Clear();
			this.send_list.Clear();
			C1FlexGrid grid = this.c1fg_mail;
			int count = Math.Min(rows.Length, 5);
			int cols = rows.Length > 0 ? rows[0].Table.Columns.Count : 0;
			grid.Cols.Count = grid.Cols.Fixed + cols;
			grid.Rows.Count = grid.Rows.Fixed + count;
			for (int r = 0; r < count; r++) {
				string[] values = new string[cols];
				for (int col = 0; col < cols; col++) {
					values[col] = Conversions.ToString(rows[r][col]);
					grid[grid.Rows.Fixed + r, grid.Cols.Fixed + col] = rows[r][col];
				}
				this.send_list.Add(values);
			}
		}
	}
}
