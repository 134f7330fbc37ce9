namespace EvviZo.My.Resources
{

	[System.CodeDom.Compiler.GeneratedCode("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
	[System.Diagnostics.DebuggerNonUserCode()]
	[Microsoft.VisualBasic.CompilerServices.StandardModule()]
	[Microsoft.VisualBasic.HideModuleName()]
	internal sealed partial class Resources
	{

		private static System.Resources.ResourceManager resourceMan;

		private static System.Globalization.CultureInfo resourceCulture;

		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)]
		internal static System.Resources.ResourceManager ResourceManager {
			get {
				if (object.ReferenceEquals(resourceMan, null)) {
					System.Resources.ResourceManager temp = new System.Resources.ResourceManager("EvviZo.Resources", typeof(Resources).Assembly);
					resourceMan = temp;
				}
				return resourceMan;
			}
		}

		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)]
		internal static System.Globalization.CultureInfo Culture {
			get {
				return resourceCulture;
			}
			set {
				resourceCulture = value;
			}
		}

		private static System.Drawing.Bitmap GetBitmap(string name)
		{
			object obj = ResourceManager.GetObject(name, resourceCulture);
			return (System.Drawing.Bitmap)obj;
		}

		internal static System.Drawing.Bitmap A4Land {
			get { return GetBitmap("A4Land"); }
		}

		internal static System.Drawing.Bitmap A4Port {
			get { return GetBitmap("A4Port"); }
		}

		internal static System.Drawing.Bitmap action {
			get { return GetBitmap("action"); }
		}

		internal static System.Drawing.Bitmap B5Port {
			get { return GetBitmap("B5Port"); }
		}

		internal static System.Drawing.Bitmap B6Land {
			get { return GetBitmap("B6Land"); }
		}

		internal static System.Drawing.Bitmap B6Port {
			get { return GetBitmap("B6Port"); }
		}

		internal static System.Drawing.Bitmap calendar {
			get { return GetBitmap("calendar"); }
		}

		internal static System.Drawing.Bitmap checkmark {
			get { return GetBitmap("checkmark"); }
		}

		internal static System.Drawing.Bitmap dustbox {
			get { return GetBitmap("dustbox"); }
		}

		internal static System.Drawing.Bitmap help {
			get { return GetBitmap("help"); }
		}

		internal static System.Drawing.Bitmap home {
			get { return GetBitmap("home"); }
		}

		internal static System.Drawing.Bitmap icon_excel {
			get { return GetBitmap("icon_excel"); }
		}

		internal static System.Drawing.Bitmap icon_look {
			get { return GetBitmap("icon_look"); }
		}

		internal static System.Drawing.Bitmap icon_loupe {
			get { return GetBitmap("icon_loupe"); }
		}

		internal static System.Drawing.Icon icon_main {
			get {
				object obj = ResourceManager.GetObject("icon_main", resourceCulture);
				return (System.Drawing.Icon)obj;
			}
		}

		internal static System.Drawing.Bitmap icon_pdf {
			get { return GetBitmap("icon_pdf"); }
		}

		internal static System.Drawing.Bitmap icon_pen {
			get { return GetBitmap("icon_pen"); }
		}

		internal static System.Drawing.Bitmap icon_printer {
			get { return GetBitmap("icon_printer"); }
		}

		internal static System.Drawing.Bitmap icon_remote {
			get { return GetBitmap("icon_remote"); }
		}

		internal static System.Drawing.Bitmap icon_return {
			get { return GetBitmap("icon_return"); }
		}

		internal static System.Drawing.Bitmap icon_stop {
			get { return GetBitmap("icon_stop"); }
		}

		internal static System.Drawing.Bitmap icon_word {
			get { return GetBitmap("icon_word"); }
		}

		internal static System.Drawing.Bitmap img_b6order {
			get { return GetBitmap("img_b6order"); }
		}

		internal static System.Drawing.Bitmap img_discount1 {
			get { return GetBitmap("img_discount1"); }
		}

		internal static System.Drawing.Bitmap img_discount2 {
			get { return GetBitmap("img_discount2"); }
		}

		internal static System.Drawing.Bitmap img_GreenDog {
			get { return GetBitmap("img_GreenDog"); }
		}

		internal static System.Drawing.Bitmap img_manual {
			get { return GetBitmap("img_manual"); }
		}

		internal static System.Drawing.Bitmap img_remote {
			get { return GetBitmap("img_remote"); }
		}

		internal static System.Drawing.Bitmap img_rewrite1 {
			get { return GetBitmap("img_rewrite1"); }
		}

		internal static System.Drawing.Bitmap img_rewrite2 {
			get { return GetBitmap("img_rewrite2"); }
		}

		internal static System.Drawing.Bitmap img_rewrite3 {
			get { return GetBitmap("img_rewrite3"); }
		}

		internal static System.Drawing.Bitmap img_rewrite4 {
			get { return GetBitmap("img_rewrite4"); }
		}

		internal static System.Drawing.Bitmap img_rewrite5 {
			get { return GetBitmap("img_rewrite5"); }
		}

		internal static System.Drawing.Bitmap img_rewrite6 {
			get { return GetBitmap("img_rewrite6"); }
		}

		internal static System.Drawing.Bitmap img_TcardReading {
			get { return GetBitmap("img_TcardReading"); }
		}

		internal static System.Drawing.Bitmap img_TcardReadStart {
			get { return GetBitmap("img_TcardReadStart"); }
		}

		internal static System.Drawing.Bitmap img_home {
			get { return GetBitmap("img_home"); }
		}

		internal static System.Drawing.Bitmap img_return {
			get { return GetBitmap("img_return"); }
		}

		internal static System.Drawing.Bitmap img_utility {
			get { return GetBitmap("img_utility"); }
		}

		internal static System.Drawing.Bitmap img_アレルギーあり {
			get { return GetBitmap("img_アレルギーあり"); }
		}

		internal static System.Drawing.Bitmap img_ネットワーク設定 {
			get { return GetBitmap("img_ネットワーク設定"); }
		}

		internal static System.Drawing.Bitmap img_入院 {
			get { return GetBitmap("img_入院"); }
		}

		internal static System.Drawing.Bitmap img_処方注意あり {
			get { return GetBitmap("img_処方注意あり"); }
		}

		internal static System.Drawing.Bitmap img_初期設定 {
			get { return GetBitmap("img_初期設定"); }
		}

		internal static System.Drawing.Bitmap img_受付 {
			get { return GetBitmap("img_受付"); }
		}

		internal static System.Drawing.Bitmap img_新規登録 {
			get { return GetBitmap("img_新規登録"); }
		}

		internal static System.Drawing.Bitmap img_既往歴あり {
			get { return GetBitmap("img_既往歴あり"); }
		}

		internal static System.Drawing.Bitmap img_終了 {
			get { return GetBitmap("img_終了"); }
		}

		internal static System.Drawing.Bitmap img_顧客管理 {
			get { return GetBitmap("img_顧客管理"); }
		}

		internal static System.Drawing.Bitmap PostCard {
			get { return GetBitmap("PostCard"); }
		}

		internal static System.Drawing.Bitmap tackseal_10 {
			get { return GetBitmap("tackseal_10"); }
		}

		internal static System.Drawing.Bitmap tackseal_18 {
			get { return GetBitmap("tackseal_18"); }
		}
	}
}
