/*
 * Adds an address through a dialog that checks postal codes against the master data set held by
 * the MDIParentStart form. It searches the registered-address table first, then the full
 * postal-code table. The prefecture combo box opens its list as soon as it gets focus.
 */
using System;
using System.Linq;
using VB = Microsoft.VisualBasic.CompilerServices;
using static App.Settings.AppConfig;
using g;
using System.Data;

namespace EvviZo
{
    public partial class DialogAddAdress
    {
        public DialogAddAdress()
        {
            this.Load += DialogAddAdress_Load;
            this.InitializeComponent();
        }

        // 同じ郵便番号があるかどうか
        private bool ExistsSamePostCode(string selectInput)
        {
            // 登録済みの住所を検索
            foreach (DataRow r in global::EvviZo.My.MyProject.Forms.MDIParentStart._masterDataSet.Tables[ZIP_REGIST_ADDRESS].Rows)
            {
                // Stops at the first match. A DBNull or non-string cell never equals the input
                // string. The input must be non-null whenever the registered table has rows.
                if (selectInput.Equals(r[(string)global::g.kk.azjs()]))
                    return true;
            }
            // Quotes are doubled so that input such as O'Hara becomes O''Hara and stays inside the
            // filter's string literal.
            DataRow[] drs = global::EvviZo.My.MyProject.Forms.MDIParentStart._masterDataSet.Tables[ZIP_ALL].Select((string)global::g.kk.bahf() + selectInput?.Replace("'", "''") + (string)global::g.kk.ydw());
            return drs.Length > 0;
        }
        // 閉じる
        private void btn_cancel_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        // プルダウンの入力に反応して、その時点で動くように
        private void cbbx_prefectural_Enter(object sender, EventArgs e)
        {
            var cbx = (global::System.Windows.Forms.ComboBox)sender;
            // Focus alone opens the list. The check avoids setting DroppedDown again when it is
            // already open.
            if (!cbx.DroppedDown) cbx.DroppedDown = true;
        }
    }
}
