namespace EvviZo
{

	[Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public sealed partial class SplashScreen1 : System.Windows.Forms.Form
	{
		#region Windows フォーム デザイナによって生成されたコード 

		//Form は、コンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
		[System.Diagnostics.DebuggerNonUserCode()]
				protected override void Dispose(bool disposing)
		{
			try {
				if ((disposing)) {
					if ((components != null)) {
						components.Dispose();
					}
				}
			} finally {
				base.Dispose(disposing);
			}
		}

		//Windows フォーム デザイナで必要です。
		private System.ComponentModel.IContainer components;
		internal System.Windows.Forms.Label Label1 {
			get {
                return _Label1;
            }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
                _Label1 = value;
            }
		}
		[System.Runtime.CompilerServices.AccessedThroughProperty("Label1")]
		private System.Windows.Forms.Label _Label1;
		internal System.Windows.Forms.ProgressBar progbar {
			get {
                return _progbar;
            }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
                _progbar = value;
            }
		}
		[System.Runtime.CompilerServices.AccessedThroughProperty("progbar")]
		private System.Windows.Forms.ProgressBar _progbar;
		internal System.Windows.Forms.Label lbl_progress {
			get {
                return _lbl_progress;
            }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
                _lbl_progress = value;
            }
		}
		[System.Runtime.CompilerServices.AccessedThroughProperty("lbl_progress")]
		private System.Windows.Forms.Label _lbl_progress;

		#endregion
	}
}
