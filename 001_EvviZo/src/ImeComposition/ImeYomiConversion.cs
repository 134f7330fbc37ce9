/*
 * Copies the reading of text entered through the Windows IME into a second control. A NativeWindow
 * subclass is attached to the target control's handle. While enabled, it catches
 * WM_IME_COMPOSITION messages that carry a result reading, reads that reading through Imm32 and
 * raises OnConverted. The handler keeps only half-width katakana, converts it to full-width
 * hiragana and appends it to the reading control. Capture starts disabled, so Enabled must be set
 * to true before anything is copied.
 */
using System;
using System.Text;
using System.Windows.Forms;
using System.Runtime.InteropServices;
using Microsoft.VisualBasic;
namespace EvviZo.ImeComposition {
	public class ImeYomiConversion {
		#region Constructor

		const int WM_IME_COMPOSITION = 0x010F;
		const int GCS_RESULTREADSTR = 0x0200;

		[DllImport("Imm32.dll")]
		static extern int ImmGetContext(int hWnd);
		[DllImport("Imm32.dll")]
		static extern int ImmGetCompositionString(int hIMC, int dwIndex, System.Text.StringBuilder lpBuf, int dwBufLen);
		[DllImport("Imm32.dll")]
		static extern int ImmReleaseContext(int hWnd, int hIMC);
		[DllImport("Imm32.dll")]
		static extern int ImmGetOpenStatus(int hIMC);

		private Control targetControl;
		private Control srcControl;
		private YomiNativeWindow imeTarget;

		/// <summary>
		/// A value of -1 skips the size check in the handler; only the three-argument constructor
		/// sets another value.
		/// </summary>
		private int limit;

		/// <summary>
		/// コンストラクタ
		/// </summary>
		/// <remarks>変換対象コントロールを指定します。</remarks>
		/// <param name="targetCtrl"></param>
		public ImeYomiConversion(Control targetCtrl, Control yomiCtrl) {
			limit = -1;
			initCtrls(targetCtrl, yomiCtrl);
		}

		/// <summary>
		/// コンストラクタ
		/// </summary>
		/// <remarks>変換対象と対象文字列制限を指定します。</remarks>
		/// <param name="targetCtrl"></param>
		/// <param name="limit_num"></param>
		public ImeYomiConversion(Control targetCtrl, Control yomiCtrl, int limit_num) {
			limit = -1;

			initCtrls(targetCtrl, yomiCtrl);
			limit = limit_num;

		}
		#endregion

		#region Public Properties

		/// <summary>
		/// コントロールを使用して、読み仮名取得を開始・終了します。
		/// </summary>
		public bool Enabled {
			get { return imeTarget.Enabled; }
			set { imeTarget.Enabled = value; }
		}
		#endregion

		#region Event Handler

		/// <summary>
		/// 文字が入力される時に呼び出されるメソッド
		/// </summary>
		private void ime_OnConverted(object sender, ConvertedEventArgs e) {
			//文字が入力されていない場合はクリアする
			if (targetControl.Text.Length == 0) {
				srcControl.Text = "";
			}

			string yomi = "";
			yomi = getKatakanaAlphaNum(e.YomiString);

			// Locale 1041 is Japanese, so half-width ｶﾅ becomes full-width かな.
			yomi = Strings.StrConv(yomi, VbStrConv.Wide | VbStrConv.Hiragana, 1041);
			if (limit != -1) {
				// The check runs after conversion. With a limit of 10 and a target size of 10, the
				// reading is dropped.
				if (global::w.EtcFunction.GetByteSizeFromString(targetControl.Text) >= limit) {
					return;
				}
			}
			srcControl.Text += yomi;
		}
		#endregion

		#region Private Method
		/// <summary>
		/// 半角カタカナのみを抜粋
		/// </summary>
		/// <remarks>かな、英数字が混じった文字列から半角カナのみ抜粋
		/// し、返します。</remarks>
		/// <returns></returns>
		private string getKatakanaAlphaNum(string src) {
			StringBuilder yomi = new StringBuilder();
			char[] chars = src.ToCharArray();
			char c;
			for (int i = 0; i < chars.Length; i++) {
				c = chars[i];
				// This range is the half-width katakana block, including the sound marks at FF9E
				// and FF9F. Hiragana, ASCII and full-width characters are dropped, and empty input
				// gives an empty string.
				if (0xFF66 <= c && c <= 0xFF9F) {
					yomi.Append(c);
				}
			}
			string ret = yomi.ToString();
			return ret;
		}

		private void initCtrls(Control targetCtrl, Control yomiCtrl) {
			targetControl = targetCtrl;
			srcControl = yomiCtrl;

			// Reading Handle inside the constructor creates the target's window if it doesn't
			// exist yet.
			imeTarget = new YomiNativeWindow(targetControl);
			imeTarget.OnConverted += new YomiNativeWindow.ConvertedHandler(ime_OnConverted);
		}
		#endregion

		private class YomiNativeWindow : NativeWindow{
			#region Fields (7)

			protected bool isEnabled;
			public delegate void ConvertedHandler(object sender, ConvertedEventArgs e);
			public event ConvertedHandler OnConverted;

			#endregion Fields

			#region Constructors (1)

			/// <summary>
			/// コンストラクタ
			/// </summary>
			public YomiNativeWindow(Control c) {
				isEnabled = false;
				AssignHandle(c.Handle);
				// Releasing the handle on destroy detaches the subclass so it doesn't outlive the
				// window.
				c.HandleDestroyed += new EventHandler(OnHandleDestroyed);
			}

			#endregion Constructors

			#region Methods (2)

			// Private Methods (1) 

			/// <summary>
			/// ハンドルが破棄されるときに発生します
			/// </summary>
			internal void OnHandleDestroyed(object sender, EventArgs e) {
				ReleaseHandle();
			}

			/// <summary>
			/// 読み仮名取得の有効・無効
			/// </summary>
			public bool Enabled {
				get { return isEnabled; }
				set { isEnabled = value; }
			}

			// Protected Methods (1) 

			/// <summary>
			/// コールバックメソッド
			/// </summary>
			/// <param name="m"></param>
			protected override void WndProc(ref Message m) {
				if (isEnabled) {
					int msg = m.Msg;
					switch (msg) {
						case WM_IME_COMPOSITION:
							string resultstr = "";

						// Only messages flagged with a result reading are read; other composition
						// updates just pass on.
						if ((((int)m.LParam) & GCS_RESULTREADSTR) != 0) {
							//変換文字列取得
							int hIMC = ImmGetContext(this.Handle.ToInt32());
							//文字列のサイズ
							int bufLen = ImmGetCompositionString(hIMC, GCS_RESULTREADSTR, null, 0);
							if (bufLen > 0) {
								System.Text.StringBuilder str = new System.Text.StringBuilder(bufLen);
								ImmGetCompositionString(hIMC, GCS_RESULTREADSTR, str, bufLen);
								resultstr = str.ToString();
								if (resultstr.Length > bufLen) {
									resultstr = resultstr.Substring(0, bufLen);
								}
								//ConvertedEventArgs作成
								ConvertedEventArgs ea = new ConvertedEventArgs(resultstr, false, bufLen);
								ConvertedHandler handler = this.OnConverted;
								if (handler != null) {
									handler(this, ea);
								}
							}
							// The context is released whether or not a reading was found.
							ImmReleaseContext(this.Handle.ToInt32(), hIMC);
						}

						break;

						default:

						break;
					}
				}
				// The base procedure always runs, so the control and IME handle the message as
				// usual.
				base.WndProc(ref m);
			}
			#endregion
		}
	}

}
