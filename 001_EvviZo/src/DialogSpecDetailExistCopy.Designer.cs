using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	[DesignerGenerated()]
	public partial class DialogSpecDetailExistCopy : Form
	{

		// フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && this.components is object)
				{
					this.components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		// Windows フォーム デザイナーで必要です。
		private System.ComponentModel.IContainer components;

		// メモ : 以下のプロシージャは Windows フォーム デザイナーで必要です。
		// Windows フォーム デザイナーを使用して変更できます。
		// コード エディターを使って変更しないでください。
		internal virtual Panel Panel1
		{
			get
			{
				return _Panel1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel1 = value;
			}
		}

		private Panel _Panel1;

		internal virtual Button btn_cancel
		{
			get
			{
				return _btn_cancel;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value_Click = btn_cancel_Click;
				if (_btn_cancel != null)
				{
					_btn_cancel.Click -= value_Click;
				}

				_btn_cancel = value;
				if (_btn_cancel != null)
				{
					_btn_cancel.Click += value_Click;
				}
			}
		}

		private Button _btn_cancel;

		internal virtual Button btn_sales_list
		{
			get
			{
				return _btn_sales_list;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value_Click = btn_sales_list_Click;
				if (_btn_sales_list != null)
				{
					_btn_sales_list.Click -= value_Click;
				}

				_btn_sales_list = value;
				if (_btn_sales_list != null)
				{
					_btn_sales_list.Click += value_Click;
				}
			}
		}

		private Button _btn_sales_list;

		internal virtual Button btn_paste
		{
			get
			{
				return _btn_paste;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value_Click = btn_paste_Click;
				if (_btn_paste != null)
				{
					_btn_paste.Click -= value_Click;
				}

				_btn_paste = value;
				if (_btn_paste != null)
				{
					_btn_paste.Click += value_Click;
				}
			}
		}

		private Button _btn_paste;

		internal virtual PictureBox pbx_icon
		{
			get
			{
				return _pbx_icon;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pbx_icon = value;
			}
		}

		private PictureBox _pbx_icon;

		internal virtual Label Label6
		{
			get
			{
				return _Label6;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label6 = value;
			}
		}

		private Label _Label6;
	}
}
