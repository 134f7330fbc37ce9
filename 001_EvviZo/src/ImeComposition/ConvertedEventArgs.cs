using System;

namespace EvviZo.ImeComposition {
	/// <summary>
	/// IME が確定した読み（ImeYomiConversion の変換通知）
	/// </summary>
	public class ConvertedEventArgs : EventArgs {
		private readonly string yomiString;
		private readonly bool isComposing;
		private readonly int length;

		public ConvertedEventArgs(string yomiString, bool isComposing, int length) {
			this.yomiString = yomiString;
			this.isComposing = isComposing;
			this.length = length;
		}

		/// <summary>
		/// 読み文字列
		/// </summary>
		public string YomiString {
			get { return yomiString; }
		}

		/// <summary>
		/// 変換中（未確定）なら true
		/// </summary>
		public bool IsComposing {
			get { return isComposing; }
		}

		/// <summary>
		/// 読みのバッファ長
		/// </summary>
		public int Length {
			get { return length; }
		}
	}
}
