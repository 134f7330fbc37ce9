/*
 * Exports one customer record to a CSV file, passes the selected pet and its owner to external
 * systems, and writes changes from a sales row back to the database. ExportCustomerCsv works out
 * the export folder and makes sure it exists. It then reads the customer and pet data and the
 * first matching vaccine row, and writes one delimited line with a configured encoding.
 * OutputToLinkedSystems and the small Output* methods send data out only when their clinic or
 * product settings allow it. OutputFcr, OutputRegius and OutputVitaCR read _selectedPet and
 * _customer, so both must be set before they are called. Failures are shown in a message box and
 * reported as false; exceptions are not rethrown.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class FormCustInfo : Form
    {
	    /// <summary>
	    /// Returns false after showing a message on each failure it catches. It returns true after
	    /// a successful write and also after the message for a customer id with no rows.
	    /// </summary>
	    private bool ExportCustomerCsv(string as_cust_id) {
	        // The file path is built by appending the id straight onto this folder string, with no
	        // separator added. The setting must therefore end in a separator for the file to land
	        // inside the folder.
	        string ls_dir_name = global::w.ClinicSettings.GetCustCsvExportFolder();
	        string ls_drive_name;
	
	        // リージアス出力先フォルダが、C:の場合は、実際の起動ドライブに書き換え
	        if (ls_dir_name.StartsWith((string)global::g.kk.abin())) {
	            // サーバーPCの場合、実行ファイルのドライブ名を取得
#pragma warning disable 612, 618
                if (global::w.EtcFunction.IsServerPC() == true) {
	                // GetPathRoot yields the drive root of the running assembly, for example "D:\"
	                // for an assembly under D:\app. Replace swaps every occurrence of the prefix
	                // in the path, not only the leading one.
	                ls_drive_name = System.IO.Path.GetPathRoot(System.Reflection.Assembly.GetExecutingAssembly().Location);
	                ls_dir_name = ls_dir_name.Replace((string)global::g.kk.abin(), ls_drive_name);
	            } else {
	                // A path rewritten here always begins with the xul() fragment. If that folder
	                // is missing, the check below stops with an error instead of creating it.
	                ls_dir_name = ls_dir_name.Replace((string)global::g.kk.abin(), (string)global::g.kk.xul() + global::w.ac.a + (string)global::g.kk.xpx());
	            }
#pragma warning restore 612, 618
            }

	        // ディレクトリ確認
	        if (!System.IO.Directory.Exists(ls_dir_name)) {
	            // ハードコードされたパスでディレクトリが存在しない場合は、エラー終了
	            if (ls_dir_name.StartsWith((string)global::g.kk.xul())) {
	                // The message embeds the folder path after the rewrite, so it shows the path
	                // that was actually tested.
	                string ls_msg = (string)global::g.kk.aljj() + ls_dir_name + (string)global::g.kk.aljk();
	                MessageBox.Show(ls_msg, (string)global::g.kk.aljl(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
	                return false;
	            }

	            // 無ければ作成
	            try {
	                // CreateDirectory also creates any missing parent folders.
	                System.IO.Directory.CreateDirectory(ls_dir_name);
	            } catch (Exception ex) {
	                string ls_msg = (string)global::g.kk.aljm() + ex.Message;
	                MessageBox.Show(ls_msg, (string)global::g.kk.aljl(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
	                return false;
	            }
	        }

	        System.Data.DataTable dt_cust = new System.Data.DataTable();

	        try {
                // Quotes in the id are doubled so the id stays inside its SQL string literal. A
                // null id becomes an empty string.
                string sql = (string)global::g.kk.ypv() + global::w.ac.TBL_CUSTDATA + (string)global::g.kk.aahi() + global::w.ac.TBL_PETDATA + (string)global::g.kk.aljn() + (as_cust_id ?? "").Replace("'", "''") + (string)global::g.kk.aapp();
                // Fill opens and closes the connection itself, so no explicit Open is needed here.
                var da_cust = new System.Data.SqlClient.SqlDataAdapter(sql, global::w.ac.ConnectionString1);
	            da_cust.Fill(dt_cust);
	        } catch (Exception e) {
                string message = (string)global::g.kk.aljo() + e.Message;
                MessageBox.Show(message, (string)global::g.kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return false;
	        }

	        // Only Rows[0] is exported; any further rows returned by the query are ignored.
	        if (dt_cust.Rows.Count > 0) {
	            System.Data.DataRow dr_cust = dt_cust.Rows[0];

	            // The serial links the customer to its vaccine rows. This conversion runs outside
	            // every try block, so a null or non-numeric value is not caught by the method's
	            // handlers.
	            int ln_serial = Conversions.ToInteger(dr_cust[(string)global::g.kk.yha()]);

	            //ファイルパス
	            string ls_file_name = ls_dir_name + as_cust_id + (string)global::g.kk.aapn();
	            //書き込む文字列を作成する
	            System.Text.StringBuilder sb = new System.Text.StringBuilder();

	            // The vaccine fields default to empty strings, so the CSV keeps all its columns
	            // when there is no vaccine row.
	            string ls_lastdate = "";

	            string ls_lastvacciname = "";
	            string ls_lastvacci2name = "";
	            string ls_lastvacci3name = "";
	            string ls_lastvacciancename = "";

	            // A failed vaccine query ends the export with false before any file is written.
	            try {
	            // ワクチンデーター 最終日付と名称

			            string ls_select_z = "";
			            ls_select_z = ls_select_z + (string)global::g.kk.ypv() + global::w.ac.TBL_VACCINE;

			            // The serial is inserted as plain integer text, so it needs no quote
			            // escaping.
			            ls_select_z = ls_select_z + (string)global::g.kk.ypz() + Conversions.ToString(ln_serial);
			            ls_select_z = ls_select_z + (string)global::g.kk.aljp();
			            ls_select_z = ls_select_z + (string)global::g.kk.aljq();
			            ls_select_z = ls_select_z + (string)global::g.kk.abcc();

			            System.Data.DataTable dt_vaccine = new System.Data.DataTable();
			            var da_vaccine = new System.Data.SqlClient.SqlDataAdapter(ls_select_z, global::w.ac.ConnectionString1);
			            da_vaccine.Fill(dt_vaccine);

			            // Only the first returned row is read, so the row order produced by the
			            // query fragments above decides which vaccine data is exported.
			            if (dt_vaccine.Rows.Count > 0) {
			                System.Data.DataRow dr_vaccine = dt_vaccine.Rows[0];

			                object lo_lastdate = dr_vaccine[(string)global::g.kk.ajkr()];
			                ls_lastdate = (Information.IsDBNull(lo_lastdate) ? "" : Conversions.ToString(lo_lastdate));

			                object lo_vacciname = dr_vaccine[(string)global::g.kk.ajkq()];
			                // The xpw() fragment is removed from the first and second vaccine
			                // names and from the pet kind, but not from the third name or the last
			                // name field.
			                ls_lastvacciname = (Information.IsDBNull(lo_vacciname) ? "" : Conversions.ToString(lo_vacciname).Replace((string)global::g.kk.xpw(), ""));

			                object lo_vacci2name = dr_vaccine[(string)global::g.kk.abce()];
			                ls_lastvacci2name = (Information.IsDBNull(lo_vacci2name) ? "" : Conversions.ToString(lo_vacci2name).Replace((string)global::g.kk.xpw(), ""));

			                object lo_vacci3name = dr_vaccine[(string)global::g.kk.aljr()];
			                ls_lastvacci3name = (Information.IsDBNull(lo_vacci3name) ? "" : Conversions.ToString(lo_vacci3name));

			                object lo_vacciancename = dr_vaccine[(string)global::g.kk.aljs()];
			                ls_lastvacciancename = (Information.IsDBNull(lo_vacciancename) ? "" : Conversions.ToString(lo_vacciancename));
			            }
	            } catch (Exception e) {
	            string message2 = (string)global::g.kk.aljt() + e.Message;
	                MessageBox.Show(message2, (string)global::g.kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
	                return false;
	            }

	            object lo_kana1 = dr_cust[(string)global::g.kk.zqk()];
	            string ls_kana1 = (Information.IsDBNull(lo_kana1) ? "" : Conversions.ToString(lo_kana1));

	            // StrConv with Wide turns narrow characters into their wide forms. The customer
	            // kana is only widened, while the owner kana below is also converted to katakana.
	            ls_kana1 = Strings.StrConv(ls_kana1, Microsoft.VisualBasic.VbStrConv.Wide);

	            object lo_kana2 = dr_cust[(string)global::g.kk.zql()];
	            string ls_kana2 = (Information.IsDBNull(lo_kana2) ? "" : Conversions.ToString(lo_kana2));

	            ls_kana2 = Strings.StrConv(ls_kana2, Microsoft.VisualBasic.VbStrConv.Wide);

	            string ls_cust_kana = ls_kana1;

	            // The separator is added only when the second part is non-empty, so a single-part
	            // name gets no trailing separator.
	            ls_cust_kana = ls_cust_kana + (ls_kana2 != "" ? (string)global::g.kk.yly() + ls_kana2 : "");

	            // The loop runs until no alju() fragment remains. It ends only if yly() itself
	            // does not contain alju(), since otherwise every Replace would create new matches.
	            for (; ls_cust_kana.Contains((string)global::g.kk.alju()); ls_cust_kana = ls_cust_kana.Replace((string)global::g.kk.alju(), (string)global::g.kk.yly())); // 全角スペース

	            object lo_ownwer_kana1 = dr_cust[(string)global::g.kk.aaug()];
	            string ls_ownwer_kana1 = (Information.IsDBNull(lo_ownwer_kana1) ? "" : Conversions.ToString(lo_ownwer_kana1));

	            // Widening first and then converting to katakana leaves the owner kana fully wide
	            // and in katakana, including any hiragana input.
	            ls_ownwer_kana1 = Strings.StrConv(Strings.StrConv(ls_ownwer_kana1, Microsoft.VisualBasic.VbStrConv.Wide), Microsoft.VisualBasic.VbStrConv.Katakana);

	            object lo_ownwer_kana2 = dr_cust[(string)global::g.kk.aauh()];
	            string ls_ownwer_kana2 = (Information.IsDBNull(lo_ownwer_kana2) ? "" : Conversions.ToString(lo_ownwer_kana2));

	            ls_ownwer_kana2 = Strings.StrConv(Strings.StrConv(ls_ownwer_kana2, Microsoft.VisualBasic.VbStrConv.Wide), Microsoft.VisualBasic.VbStrConv.Katakana);

	            string ls_ownwer_kana = ls_ownwer_kana1;

	            ls_ownwer_kana = ls_ownwer_kana + (ls_ownwer_kana2 != "" ? (string)global::g.kk.yly() + ls_ownwer_kana2 : "");

	            for (; ls_ownwer_kana.Contains((string)global::g.kk.alju()); ls_ownwer_kana = ls_ownwer_kana.Replace((string)global::g.kk.alju(), (string)global::g.kk.yly())); // 全角スペース

	            object lo_ownwer_tel = dr_cust[(string)global::g.kk.aauf()];
	            string ls_ownwer_tel = (Information.IsDBNull(lo_ownwer_tel) ? "" : Conversions.ToString(lo_ownwer_tel));

	            object lo_cust_kind = dr_cust[(string)global::g.kk.yhn()];
	            string ls_cust_kind = (Information.IsDBNull(lo_cust_kind) ? "" : Conversions.ToString(lo_cust_kind));

	            object lo_pet_kind = dr_cust[(string)global::g.kk.yld()];
	            string ls_pet_kind = (Information.IsDBNull(lo_pet_kind) ? "" : Conversions.ToString(lo_pet_kind).Replace((string)global::g.kk.xpw(), ""));

	            object lo_pet_name = dr_cust[(string)global::g.kk.yku()];
	            string ls_pet_name = (Information.IsDBNull(lo_pet_name) ? "" : Conversions.ToString(lo_pet_name));

	            object lo_birthday = dr_cust[(string)global::g.kk.ykv()];
	            string ls_birthday = (Information.IsDBNull(lo_birthday) ? "" : Conversions.ToString(lo_birthday));
	            // The sex column must hold a number; a null value throws here. Codes 3 and 4 are
	            // folded to 1 and 2, and any other code passes through unchanged, so a stored 3 is
	            // written as "1".
	            string ls_sex =  Conversions.ToString(Conversions.ToInteger(dr_cust[(string)global::g.kk.ykw()]));

	            if (Conversions.ToDouble(ls_sex) == 3) {
	                ls_sex =  Conversions.ToString(1);
	            }
	            if (Conversions.ToDouble(ls_sex) == 4) {
	                ls_sex =  Conversions.ToString(2);
	            }

	            // CSVファイル作成

	            sb.Append((string)global::g.kk.xua() + ls_ownwer_tel + (string)global::g.kk.xua());
	            // The first field is wrapped in xua() on both sides and every later field starts
	            // with abdy(). The line therefore holds 14 fields in this fixed order, and any
	            // reordering changes the file layout.
	            sb.Append((string)global::g.kk.abdy() + as_cust_id + (string)global::g.kk.xua());
	            sb.Append((string)global::g.kk.abdy() + ls_cust_kana + (string)global::g.kk.xua());
	            sb.Append((string)global::g.kk.abdy() + ls_ownwer_kana + (string)global::g.kk.xua());
	            sb.Append((string)global::g.kk.abdy() + ls_cust_kind + (string)global::g.kk.xua());
	            sb.Append((string)global::g.kk.abdy() + ls_pet_kind + (string)global::g.kk.xua());
	            sb.Append((string)global::g.kk.abdy() + ls_pet_name + (string)global::g.kk.xua());
	            sb.Append((string)global::g.kk.abdy() + ls_birthday + (string)global::g.kk.xua());
	            sb.Append((string)global::g.kk.abdy() + ls_sex + (string)global::g.kk.xua());
	            sb.Append((string)global::g.kk.abdy() + ls_lastdate + (string)global::g.kk.xua());
	            sb.Append((string)global::g.kk.abdy() + ls_lastvacciname + (string)global::g.kk.xua());
	            sb.Append((string)global::g.kk.abdy() + ls_lastvacci2name + (string)global::g.kk.xua());
	            sb.Append((string)global::g.kk.abdy() + ls_lastvacci3name + (string)global::g.kk.xua());
	            sb.Append((string)global::g.kk.abdy() + ls_lastvacciancename + (string)global::g.kk.xua());

	            // The writer is opened with append set to false, so an earlier file for the same
	            // id is overwritten. The encoding is looked up by the name that zcx() returns.
	            try {
		                // ファイルを開く
		                var objStreamWriter = new System.IO.StreamWriter(ls_file_name, false, System.Text.Encoding.GetEncoding((string)global::g.kk.zcx()));
		                    try {
		                        objStreamWriter.Write(sb.ToString());
		                        objStreamWriter.Close();
		                    } finally {
		                        if (objStreamWriter != null)
		                            objStreamWriter.Dispose();
		                    }

		            } catch (System.IO.IOException) {
	                // DirectoryNotFoundException derives from IOException, so a missing folder
	                // also ends up in this branch along with locked files.
	                string msg1 = (string)global::g.kk.aljv();
	                MessageBox.Show(msg1, (string)global::g.kk.aljl(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
	                return false;
	            } catch (UnauthorizedAccessException) {
	                // UnauthorizedAccessException is not an IOException, so it reaches this
	                // separate branch, which names the target folder.
	                string msg1 = (string)global::g.kk.aljw() + ls_dir_name + (string)global::g.kk.abhz();
	                MessageBox.Show(msg1, (string)global::g.kk.aljl(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
	                return false;
	            } catch (Exception e) {
	                string message2 = (string)global::g.kk.aljx() + e.Message;
	                MessageBox.Show(message2, (string)global::g.kk.aljl(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
	                return false;
	            }

	        } else {
	            // No file is written in this case; the message includes the id that was searched
	            // for.
	            string msg = (string)global::g.kk.aljy() + as_cust_id + (string)global::g.kk.aljz();
	            MessageBox.Show(msg, (string)global::g.kk.aljl(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
	        }
		
		    return true;
		
		}

	
	    // 外部連携
	    private void OutputToLinkedSystems()
	    {
	        // Light products send nothing. Otherwise each output is checked on its own in this
	        // order, and the third one also needs its customer-change setting.
	        if (global::w.EtcFunction.xet() != global::w.ac.ProductType.Light) {
	            if (global::w.ClinicSettings.IsUseFcr() == true) {
	                OutputFcr();
	            }

	            if (global::w.ClinicSettings.IsUseRegius() == true) {
	                OutputRegius();
	            }

	            if (global::w.ClinicSettings.IsUseVitaCR() == true && global::w.ClinicSettings.IsOutputVitaCR_ByCustChange() == true) {
	                OutputVitaCR();
	            }
	        }

	    }

	    // 富士フイルムFCR連携
	    private void OutputFcr(){

	        // Uses _selectedPet and _customer as they stand; both must be non-null.
	        string ls_cust_id = _selectedPet.aao;
	        string ls_cust_name = _customer.x;
	        string ls_cust_name_ruby = _customer.g;
	        string ls_pet_name = _selectedPet.c;
	        string ls_pet_name_ruby = _selectedPet.g;
	        // A birth date that is not a valid date is sent as an empty string; a valid one is
	        // formatted with aaxd().
	        string ls_birth_day = (Information.IsDate(_selectedPet.F) == false ? "" : Conversions.ToDate(_selectedPet.F).ToString((string)global::g.kk.aaxd()));
	        string ls_sex = global::w.EtcFunction.GetFcrSex(_selectedPet.aat);

	        global::w.EtcFunction.OutputFcr(ls_cust_id, ls_cust_name, ls_cust_name_ruby, ls_pet_name, ls_pet_name_ruby, ls_birth_day, ls_sex);
	    }

	    // レジアス連携
	    private void OutputRegius(){
	        // Builds the same fields as OutputFcr, but the sex code comes from GetRegiusSex and
	        // the data goes to OutputRegius.
	        string ls_cust_id = _selectedPet.aao;
	        string ls_cust_name = _customer.x;
	        string ls_cust_name_ruby = _customer.g;
	        string ls_pet_name = _selectedPet.c;
	        string ls_pet_name_ruby = _selectedPet.g;
	        string ls_birth_day = (Information.IsDate(_selectedPet.F) == false ? "" : Conversions.ToDate(_selectedPet.F).ToString((string)global::g.kk.aaxd()));
	        string ls_sex = global::w.EtcFunction.GetRegiusSex(_selectedPet.aat);

	        global::w.EtcFunction.OutputRegius(ls_cust_id, ls_cust_name, ls_cust_name_ruby, ls_pet_name, ls_pet_name_ruby, ls_birth_day, ls_sex);
	
	    }

	    // vitCR連携
	    private void OutputVitaCR(){
	        string ls_cust_id = _selectedPet.aao;
	        string ls_cust_name = _customer.x;
	        string ls_pet_name = _selectedPet.c;
	        int ln_sex = global::w.EtcFunction.GetVitaCR_VFile_Sex(_selectedPet.aat);
	        // The birth date goes through wyn, which returns ToCompactDate's result.
	        string ls_birth_day = wyn(_selectedPet.F);
	        string ls_cust_tel = _customer.F;
	        string ls_code_id = _customer.b;
	        string ls_state = _customer.Q;
	        // 電話番号の区切りを付け直す
	        ls_cust_tel = ls_cust_tel.Replace((string)global::g.kk.xtr(), "");
	        // Inserts yif() after the first three characters once xtr() is removed, so
	        // "0312345678" becomes "031" + yif() + "2345678". A non-empty number shorter than
	        // three characters makes Substring throw.
	        if (ls_cust_tel != "") {
	            ls_cust_tel = ls_cust_tel.Substring(0, 3) + (string)global::g.kk.yif() + ls_cust_tel.Substring(3);
	        }

	        // The notice is shown only when the output call returns true.
	        if (global::w.EtcFunction.OutputVitaCR(ls_cust_id, ls_cust_name, ls_pet_name, ln_sex, ls_birth_day, ls_cust_tel, ls_code_id, ls_state) == true) {
	            global::w.EtcFunction.ShowNotice((string)global::g.kk.alji());
	        }
	    }

	    // vitaCR連携ボタンクリック
	    private  void ty(object sender, EventArgs e) {
            // Returns without a message when the selected pet does not belong to the shown
            // customer.
            if (IsPetOfCustomer(_selectedPet.w, _customer.w) == false) {
	            return;
            }

	        // A sex code of 0 blocks the output and shows a message instead. Unlike
	        // OutputToLinkedSystems, this handler checks neither the product type nor the VitaCR
	        // settings.
	        int ln_sex = global::w.EtcFunction.GetVitaCR_VFile_Sex(_selectedPet.aat);

	        if (ln_sex == 0) {
	            MessageBox.Show((string)global::g.kk.aljg(), (string)global::g.kk.aljh(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
	        } else {
	            OutputVitaCR();
	        }
	    }

	    /// <summary>
	    /// Only forwards the value to ToCompactDate.
	    /// </summary>
	    private string wyn(object ao_date) {
	        string ls_date = global::w.EtcFunction.ToCompactDate(ao_date);

	        return ls_date;
	    }

	    // すごだせCR連携
	    private void OutputSugodase(string as_value){
	
	        // Runs only for non-Light products with the setting enabled.
	        if (global::w.EtcFunction.xet() != global::w.ac.ProductType.Light && global::w.ClinicSettings.IsUseSugodaseCR()) {
	            global::w.EtcFunction.OutputSugodaseCR(as_value);
	        }
	
	    }

	    // ラボクオールCR連携
	    private void OutputLaboqual(int an_value) {
	        // Checks only the clinic setting; the product type is not consulted here.
	        if (global::w.ClinicSettings.IsUseLaboQualCR()) {
	            global::w.EtcFunction.OutputLaboQualCR(an_value);
	        }
	    }

	    // ペピイ連携
	    private void OutputPepy(int an_value)
	    {
	        // Checks only the clinic setting, the same as OutputLaboqual.
	        if (global::w.ClinicSettings.IsUsePeppy()) {
	            global::w.EtcFunction.OutputPeppy(an_value);
	        }

	    }

	    // ツールチップ作成
	    private void CreateToolTips() {

		    // The tooltip is tied to components, so it is disposed together with that container.
		    nsw = new ToolTip(components);
		    // Values are in milliseconds: 500 before the first display, 100 between controls and
		    // 5000 on screen. ShowAlways shows tips even when the form is inactive.
		    nsw.InitialDelay = 500;
		    nsw.ReshowDelay = 100;
		    nsw.AutoPopDelay = 5000;
		    nsw.ShowAlways = true;
	    }



	    private bool UpdateSalesRow(System.Data.DataRow adr_data) {
	        bool ret = false;

	        try {

	            // Set to true only when the afdj() column is true, aahp() equals 1, and ahth() is
	            // non-null and matches adtc(). All four must hold.
	            bool cehck_insert = false;

	            if (Conversions.ToBoolean(adr_data[(string)global::g.kk.afdj()])) {
	                if (Conversions.ToInteger(adr_data[(string)global::g.kk.aahp()]) == 1) {
	                    if (!Information.IsDBNull(adr_data[(string)global::g.kk.ahth()])) {
	                        // Passing false to CompareString makes the match a binary,
	                        // case-sensitive comparison.
	                        if (Operators.CompareString(Conversions.ToString(adr_data[(string)global::g.kk.ahth()]), (string)global::g.kk.adtc(), false) == 0) {
	                            cehck_insert = true;
	                        }
	                    }
	                }
	            }

	            var sb = new System.Text.StringBuilder();

	            // 売上テーブル
	            sb.Append((string)global::g.kk.yyj() + global::w.ac.TBL_SALES);
	            // Quotes are doubled in both text values so each stays inside its SQL literal.
	            sb.Append((string)global::g.kk.alij() + (Conversions.ToString(adr_data[(string)global::g.kk.zdw()]) ?? "").Replace("'", "''") + (string)global::g.kk.ydw());
	            sb.Append((string)global::g.kk.alik() + (Conversions.ToString(adr_data[(string)global::g.kk.zds()]) ?? "").Replace("'", "''") + (string)global::g.kk.ydw());
	            if (cehck_insert == true)
	                sb.Append((string)global::g.kk.alil());

	            // The statement carries the current local time, formatted with zfl().
	            sb.Append((string)global::g.kk.afcj() + DateAndTime.Now.ToString((string)global::g.kk.zfl()) + (string)global::g.kk.ydw());
	            // The zhz() value is converted to an integer before it is appended, so only
	            // numeric text enters this part.
	            sb.Append((string)global::g.kk.zia() + Conversions.ToString(Conversions.ToInteger(adr_data[(string)global::g.kk.zhz()])));
	            sb.Append((string)global::g.kk.yqa());

	            // データベースにアクセス

	            using (var SQLCn = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
	            {
                    // The using block closes the connection even when ExecuteNonQuery throws.
                    SQLCn.Open();
                    var SQLCom = new System.Data.SqlClient.SqlCommand(sb.ToString(), SQLCn);
                    SQLCom.ExecuteNonQuery();
	            }
	           

	            // Set to true once ExecuteNonQuery returns; the affected-row count is not checked,
	            // so a statement that changes no rows still yields true.
	            ret = true;
	        } catch (Exception e) {

	            ret = false;
	            // On any failure the error text is shown and false is returned.
	            MessageBox.Show((string)global::g.kk.alim() + e.Message, (string)global::g.kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
	        }

	        return ret;

	    }
    }
}
