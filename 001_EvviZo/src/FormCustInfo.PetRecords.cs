/*
 * Holds the form's pet database operations and the handler that finishes a pet exclude, move or
 * split. Reads and writes go straight to SQL Server through new connections. SQL text is assembled
 * from kk fragments and table names in ac, with values passed through EscapeSqlLiteral or
 * converted numbers. Several methods work on the shared `_selectedPet`, `_pets` and `_customer`
 * fields and the static EtcFunction.frm_notice, so the selected pet must be set before they run.
 * Most methods catch every exception and return a fallback such as false, 0, 1, 99 or an empty
 * string, some after a message box. Registry access, image metadata reading and face image
 * registration also live here.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

using g;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using EvviZo;
using EvviZo.My;
using EvviZo.My.Resources;

using C1.Win.C1Command;
using C1.Win.C1SuperTooltip;
using C1.Win.C1FlexGrid;
using C1.Win.C1Input;

namespace EvviZo
{
    public partial class FormCustInfo : System.Windows.Forms.Form

    /// --------------------------------------------
    /// <summary>
    ///     顧客情報 </summary>
    /// --------------------------------------------

    {

        /// <summary>
        ///     ペット情報をデータベースに登録する。 </summary>
        private bool InsertPetData(w.PetRecord fe_cust_split)
        {
            // Returns true once the adapter has written the new row. On any exception it closes
            // the notice window, shows a message and returns false.
            bool functionReturnValue = false;

            System.Data.SqlClient.SqlDataAdapter ad;
            System.Data.DataTable dt = null;
            System.Data.SqlClient.SqlCommandBuilder cb;
            System.Data.DataRow dr;
            System.Exception ex;

            try
            {
                // The adapter's select covers the whole pet table, so Fill loads every existing
                // row. Fill also supplies the column schema that NewRow uses, and
                // SqlCommandBuilder derives the insert command from this select.
                ad = new System.Data.SqlClient.SqlDataAdapter(global::g.kk.ypv() + global::w.ac.TBL_PETDATA, global::w.ac.ConnectionString1);
                dt = new System.Data.DataTable();
                ad.Fill(dt);
                // The builder must exist before Update, because it supplies the command for the
                // added row; without it, Update cannot write that row.
                cb = new System.Data.SqlClient.SqlCommandBuilder(ad);
                // Only the columns set below are filled; every other column keeps the DataTable
                // default for a new row.
                dr = dt.NewRow();
                dr[global::g.kk.abrv()] = fe_cust_split.aam;
                dr[global::g.kk.aauf()] = fe_cust_split.aan;
                dr[global::g.kk.yhm()] = fe_cust_split.aao;
                dr[global::g.kk.yhn()] = fe_cust_split.c;
                dr[global::g.kk.yks()] = fe_cust_split.g;
                dr[global::g.kk.yld()] = fe_cust_split.F;
                dr[global::g.kk.adtw()] = fe_cust_split.aar;
                dr[global::g.kk.yle()] = fe_cust_split.aas;
                dr[global::g.kk.ylf()] = fe_cust_split.b;
                dr[global::g.kk.ykw()] = fe_cust_split.aat;
                dr[global::g.kk.yku()] = fe_cust_split.Q;
                dr[global::g.kk.ykv()] = fe_cust_split.aau;
                dr[global::g.kk.yla()] = fe_cust_split.W;
                dr[global::g.kk.ylc()] = fe_cust_split.aav;
                dr[global::g.kk.ylb()] = fe_cust_split.h;
                dr[global::g.kk.ylu()] = fe_cust_split.e;
                dr[global::g.kk.ylr()] = fe_cust_split.aaw;
                dr[global::g.kk.yls()] = fe_cust_split.v;
                dr[global::g.kk.ylt()] = fe_cust_split.G;
                dr[global::g.kk.ykr()] = fe_cust_split.H;
                dr[global::g.kk.ylv()] = fe_cust_split.r;
                dr[global::g.kk.ylw()] = fe_cust_split.z;
                dr[global::g.kk.adtx()] = fe_cust_split.q;
                dr[global::g.kk.adty()] = fe_cust_split.s;
                dr[global::g.kk.adtz()] = fe_cust_split.d;
                dr[global::g.kk.adua()] = fe_cust_split.y;
                dr[global::g.kk.adub()] = fe_cust_split.aax;
                dr[global::g.kk.aduc()] = fe_cust_split.t;
                dr[global::g.kk.adud()] = fe_cust_split.M;
                dr[global::g.kk.ymb()] = fe_cust_split.K;
                // The insurer company and plan names are looked up from O through ClinicSettings
                // at insert time, the same lookups LoadPetList uses when reading.
                dr[global::g.kk.abgm()] = global::w.ClinicSettings.GetInsCorpName(fe_cust_split.O);
                dr[global::g.kk.abgn()] = global::w.ClinicSettings.GetInsPlanName(fe_cust_split.O);
                dr[global::g.kk.yhf()] = fe_cust_split.O;
                dr[global::g.kk.adur()] = fe_cust_split.L;
                dr[global::g.kk.adus()] = fe_cust_split.B;
                dr[global::g.kk.ykj()] = fe_cust_split.U;
                dr[global::g.kk.ykk()] = fe_cust_split.abc;
                dr[global::g.kk.aatg()] = fe_cust_split.o;
                dr[global::g.kk.ykx()] = fe_cust_split.Z;
                dr[global::g.kk.ymc()] = fe_cust_split.I;

                dt.Rows.Add(dr);
                // Update sends only rows in the Added state, so the single new row is the only one
                // written.
                ad.Update(dt);

                functionReturnValue = true;
            }
            catch (Exception ex_a)
            {
                ProjectData.SetProjectError(ex_a);
                ex = ex_a;
                functionReturnValue = false;

                // CloseNoticeForm runs before the message box, so the notice window is already
                // gone when the error appears.
                CloseNoticeForm();
                System.Windows.Forms.MessageBox.Show(global::g.kk.alyl() + ex.Message, "", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }

            return functionReturnValue;
        }


        /// <summary>
        ///     顧客番号をチェック。規定値を超えていないかを確認。 </summary>
        internal bool IsPetCountAvailable(int branch_no, string customerno)
        {
            // Allows a new pet only while GetLastBranchNo returns less than 99. At 99 or more it
            // shows a message naming customerno and returns false. Example: 98 gives true and 99
            // gives false. GetLastBranchNo returns 99 after a database error, so a failure also
            // gives false, shown after that method's own error message.
            bool functionReturnValue = false;

            int int_1 = this.GetLastBranchNo(customerno);
            string str_header;

            if (int_1 >= 99)
            {
                str_header = global::g.kk.alyf() + customerno + global::g.kk.alyg();
                System.Windows.Forms.MessageBox.Show(str_header, global::g.kk.alyh(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                functionReturnValue = false;
            }
            else
            {
                functionReturnValue = true;
            }

            return functionReturnValue;
        }


        /// <summary>
        ///     顧客番号より当該顧客のペット数を返す（分割されたペットの個数もカウント）。 </summary>
        internal int GetLastBranchNo(string customerno)
        {
            // Returns the number after the yif separator in the yhm column of the first row the
            // query returns for customerno, or 1 when no row is found. Example: if yhm splits into
            // two parts and the second is "07", the result is 7. A value without the separator
            // makes index 1 fail, which, like any database error, gives 99 with a message.
            int functionReturnValue = 1;

            System.Data.DataTable dt;
            System.Data.SqlClient.SqlConnection cn;
            System.Data.SqlClient.SqlCommand cm;
            string str_header;
            string str_right;
            System.Exception ex;

            try
            {
                dt = new System.Data.DataTable();

                cn = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
                try
                {
                    cn.Open();
                    cm = cn.CreateCommand();
                    cm.CommandText = global::g.kk.abfi() + global::w.ac.TBL_PETDATA + global::g.kk.aaqe() + EscapeSqlLiteral(customerno) + global::g.kk.alyd();
                    dt.Load(cm.ExecuteReader());
                }
                finally
                {
                    // Disposing in finally closes the connection even when ExecuteReader throws;
                    // the result is read from dt only after this.
                    if ((cn != null))
                        cn.Dispose();
                }

                if (dt.Rows.Count > 0)
                {
                    str_header = Conversions.ToString(dt.Rows[0][global::g.kk.yhm()]);
                    str_right = Strings.Split(str_header, global::g.kk.yif(), -1, CompareMethod.Binary)[1];
                    functionReturnValue = Conversions.ToInteger(str_right);
                }
                else
                {
                    functionReturnValue = 1;
                }
            }
            catch (Exception ex_a)
            {
                ProjectData.SetProjectError(ex_a);
                ex = ex_a;
                // 99 is the fallback on failure, which makes IsPetCountAvailable refuse a new pet.
                functionReturnValue = 99;
                System.Windows.Forms.MessageBox.Show(global::g.kk.alye() + ex.Message, "", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }

            return functionReturnValue;
        }


        /// <summary>
        ///     顧客IDより当該顧客のペット数を返す（分割されたペットの個数もカウント）。 </summary>
        internal int GetLastBranchNoById(int customer_id)
        {
            // Same lookup as GetLastBranchNo, but filtered by the numeric customer_id with the
            // aaqf and alyc fragments. Errors are cleared without a message and the result stays
            // 1, unlike the 99 GetLastBranchNo returns.
            int functionReturnValue = 1;

            System.Data.DataTable dt;
            System.Data.SqlClient.SqlConnection cn;
            System.Data.SqlClient.SqlCommand cm;
            string str_header;
            string str_right;
            System.Exception ex;

            try
            {
                dt = new System.Data.DataTable();

                cn = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
                try
                {
                    cn.Open();
                    cm = cn.CreateCommand();
                    cm.CommandText = global::g.kk.abfi() + global::w.ac.TBL_PETDATA + global::g.kk.aaqf() + Conversions.ToString(customer_id) + global::g.kk.alyc();
                    dt.Load(cm.ExecuteReader());
                }
                finally
                {
                    if ((cn != null))
                        cn.Dispose();
                }

                if (dt.Rows.Count > 0)
                {
                    str_header = Conversions.ToString(dt.Rows[0][global::g.kk.yhm()]);
                    str_right = Strings.Split(str_header, global::g.kk.yif(), -1, CompareMethod.Binary)[1];
                    functionReturnValue = Conversions.ToInteger(str_right);
                }
                else
                {
                    functionReturnValue = 1;
                }
            }
            catch (Exception ex_a)
            {
                ProjectData.SetProjectError(ex_a);
                ex = ex_a;
                ProjectData.ClearProjectError();
            }

            return functionReturnValue;
        }


        /// <summary>
        ///     ペット情報の変更を、データベースに反映する。 </summary>
        private bool UpdatePetData(w.PetRecord fe_cust_split)
        {
            // Runs the statement built by BuildPetUpdateSql for the given record. Returns true on
            // success; any error shows a message and returns false.
            bool functionReturnValue = false;

            string str_sql;
            System.Data.SqlClient.SqlConnection cn;
            System.Data.SqlClient.SqlCommand cm;
            string str_content;
            System.Exception ex;

            try
            {
                str_sql = BuildPetUpdateSql(fe_cust_split);

                // 動物情報内容の書き込みの際に、T-SQL が扱える形に、文字列をパラメータとして渡す。
                cn = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
                try
                {
                    cn.Open();
                    cm = new System.Data.SqlClient.SqlCommand(str_sql, cn);
                    // The parameter value comes from `_selectedPet.abc`, not from fe_cust_split,
                    // so `_selectedPet` must hold the pet being updated when this runs.
                    str_content = _selectedPet.abc;
                    cm.Parameters.AddWithValue(global::g.kk.albw(), str_content);
                    cm.ExecuteNonQuery();
                }
                finally
                {
                    if ((cn != null))
                        cn.Dispose();
                }

                functionReturnValue = true;
            }
            catch (Exception ex_a)
            {
                ProjectData.SetProjectError(ex_a);
                ex = ex_a;
                functionReturnValue = false;

                System.Windows.Forms.MessageBox.Show(global::g.kk.alxx() + ex.Message, global::g.kk.aaca(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }

            return functionReturnValue;
        }


        /// <summary>
        ///     ペットの情報をデータベースに登録する。 </summary>
        private void InsertSpecData(w.PetRecord fe_cust_split)
        {
            // Builds one statement on TBL_SPEC from fields c, Q, O and L, plus the company and
            // plan names looked up from O. Each of these is passed through EscapeSqlLiteral. The
            // numeric w is appended last without quoting. Every exception is cleared silently, so
            // the caller cannot tell whether the write happened.
            try
            {
                System.Data.SqlClient.SqlConnection cn = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
                try
                {
                    System.Data.SqlClient.SqlCommand cm = cn.CreateCommand();

                    cn.Open();

                    string str_sql = global::g.kk.yyj() + global::w.ac.TBL_SPEC + global::g.kk.alxq() + EscapeSqlLiteral(fe_cust_split.c) + global::g.kk.alxr() + EscapeSqlLiteral(fe_cust_split.Q) + global::g.kk.alxs() + EscapeSqlLiteral(fe_cust_split.O) + global::g.kk.alxt() + EscapeSqlLiteral(global::w.ClinicSettings.GetInsCorpName(fe_cust_split.O)) + global::g.kk.alxu() + EscapeSqlLiteral(global::w.ClinicSettings.GetInsPlanName(fe_cust_split.O)) + global::g.kk.alxv() + EscapeSqlLiteral(fe_cust_split.L) + global::g.kk.alxw() + Conversions.ToString(fe_cust_split.w);
                    cm.CommandText = str_sql;

                    cm.ExecuteNonQuery();
                }
                finally
                {
                    if ((cn != null))
                        cn.Dispose();
                }
            }
            catch (Exception ex_a)
            {
                ProjectData.SetProjectError(ex_a);
                Exception ex = ex_a;
                ProjectData.ClearProjectError();
            }
        }


        /// <summary>
        ///     ペットの除外、移動、分割に係る処理。 </summary>
        private void DialogPetExcludeMove_FormClosing(object sender, FormClosingEventArgs e)
        {
            // Reads the choice from the closing DialogPetExcludeMove. Cancel returns at once;
            // otherwise is_exclude, is_move and is_splite are checked in that order and only the
            // first set flag is acted on. If none is set, the handler returns. After the chosen
            // branch, the trailing block runs only while is_only_1_pet is still true.
            DialogPetExcludeMove dialog = (DialogPetExcludeMove)sender;

            // ＜キャンセル＞ボタンが押された場合、処理を抜ける。
            if (dialog.DialogResult == System.Windows.Forms.DialogResult.Cancel)
            {
                return;
            }

            // 現在顧客のペット数が１であるかどうか
            bool is_only_1_pet = _pets.Count == 1;

            // 現在表示している顧客の情報
            w.CustomerRecord fm_cust_current = _customer.mw();
            w.PetRecord fe_pet_selected = _selectedPet.Clone();

            // - - - - - - - - - - - - - - - - - -

            if (dialog.is_exclude)  // 当該ペットの除外
            {
                // With several pets the exclusion goes on only if ConfirmExcludedPet returns true;
                // with a single pet no confirmation is asked.
                if (!is_only_1_pet && !(ConfirmExcludedPet(_selectedPet)))
                {
                    return;
                }
            }
            else if (dialog.is_move)  // ペットの移動
            {
                // 移動先の顧客情報
                int customer_id_movedest = dialog.customer_id_movedest;
                string custname_movedest = dialog.custname_movedest;
                string karte_no_movedest = dialog.karte_no_movedest;
                // The customer number is the part of the destination karte number before the first
                // '-': for "1234-2" it is "1234".
                string new_customer_no = karte_no_movedest.Split('-')[0];

                // 移動先が現在の顧客と同じ場合
                if (new_customer_no == fm_cust_current.mf)
                {
                    // A move within the same customer leaves that customer with pets, so the
                    // trailing single-pet handling is skipped.
                    is_only_1_pet = false;
                }

                // The destination customer's details, with the moved pet selected, are shown only
                // after a successful move.
                if (this.MovePetToCustomer(_selectedPet, customer_id_movedest, custname_movedest, karte_no_movedest))
                {
                    SetCustDetail(new_customer_no);
                    ShowCustomerAndSelectPet(new_customer_no, karte_no_movedest);
                }
            }
            else if (dialog.is_splite)  // ペットの分割
            {
                // 新規顧客情報を作成
                string customer_no_splitdest = dialog.customer_no_splitdest; // 新規顧客番号
                // AddCustNo is undone by DeleteCustNo on both failure paths below: when the
                // registration dialog does not register, and when the move fails.
                AddCustNo(customer_no_splitdest);

                // ・　共通
                w.CustomerRecord fm_cust_split = new w.CustomerRecord();
                fm_cust_split.mf = customer_no_splitdest;  // 顧客番号
                // GetCustomerId returns 0 when no customer row matches.
                fm_cust_split.w = GetCustomerId(customer_no_splitdest); // 顧客ID

                {
                    // 当該顧客、当該ペットより、新規顧客を作成して登録する。
                    frm_cust_petsplit = new DialogCustRegisterEdit(ref fm_cust_split, true);
                    // The dialog is modal, so the code below runs only after the user closes it.
                    frm_cust_petsplit.ShowDialog(this);

                    if (frm_cust_petsplit.is_registered)
                    {
                        this.ReadCustomerId(fm_cust_split);

                        int customer_id_split = fm_cust_split.w;
                        // Joins x and mh with the xtr fragment. When both are empty the result
                        // equals xtr alone and is replaced with an empty string, so the move
                        // receives "" instead of the bare separator.
                        string is_split = fm_cust_split.x + global::g.kk.xtr() + fm_cust_split.mh;
                        if (Operators.CompareString(is_split, global::g.kk.xtr(), false) == 0)
                        {
                            is_split = "";
                        }
                        // The split customer's karte number is mf followed by the alxf fragment;
                        // Split('-')[0] below takes the part before the first '-'.
                        string customer_no_split = fm_cust_split.mf + global::g.kk.alxf();

                        if (this.MovePetToCustomer(_selectedPet, customer_id_split, is_split, customer_no_split))
                        {
                            // 現在顧客情報の更新
                            System.Data.SqlClient.SqlConnection cn = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
                            try
                            {
                                cn.Open();
                                // Writes `_selectedPet.o` into TBL_CUSTDATA for customer_id_split,
                                // reading the selected pet after MovePetToCustomer has run.
                                System.Data.SqlClient.SqlCommand cm = new System.Data.SqlClient.SqlCommand(global::g.kk.yyj() + global::w.ac.TBL_CUSTDATA + global::g.kk.albx() + EscapeSqlLiteral(_selectedPet.o) + global::g.kk.alxg() + Conversions.ToString(customer_id_split) + global::g.kk.yqa(), cn);
                                cm.ExecuteNonQuery();
                            }
                            finally
                            {
                                if ((cn != null))
                                    cn.Dispose();
                            }

                            SetCustDetail(customer_no_split.Split('-')[0]);
                            ShowCustomerAndSelectPet(customer_no_split.Split('-')[0], customer_no_split);

                            // The SugodaseCR output depends on the clinic setting, while
                            // OutputLaboqual runs after every successful split.
                            if (global::w.ClinicSettings.IsUseSugodaseCR())
                            {
                                global::w.EtcFunction.OutputSugodaseCR(customer_no_split);
                            }
                            OutputLaboqual(customer_id_split);
                        }
                        else
                        {
                            DeleteCustNo(customer_no_splitdest);
                        }
                    }
                    else
                    {
                        DeleteCustNo(customer_no_splitdest);
                    }
                }
            }
            else
            {
                // ペットの新規作成等については、該当なし
                return;
            }

            // - - - - - - - - - - - - - - - - - -
            // 該当顧客が更新されたため、データベースから顧客情報を再取得。

            if (is_only_1_pet)
            {
                string recent_w;

                // 除外
                if (dialog.is_exclude)
                {
                    // Saves the current customer with its current pet list before checking whether
                    // any customer remains.
                    this.SaveAsTypeAWithMonitored(_customer, _pets);

                    // 顧客情報が空だが、物理的には残っていた場合
                    if (global::w.EtcFunction.IsCustEmpty())
                    {
                        // 除外したままウィンドウを戻すと、空の顧客情報の編集を行う内部処理が
                        // 立ち上がりエラーが起きるので、メニューも含めて全て閉じる
                        wwu();
                        wwv();
                        // Switching MDIParentStart to MODE_HOME, calling zR(this, null) and
                        // returning skips the pet table statement at the end of this handler.
                        global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_HOME;
                        zR(this, null); // ＨＯＭＥボタンを押したつもり

                        return;
                    }

                    // 残りのお客様がいる場合
                    global::w.EtcFunction.ShowNotice(global::g.kk.alxh());
                    // Moves the view to the customer number preceding the current one and keeps
                    // that customer's number in MDIParentStart.m_cust_no_selected.
                    recent_w = FindPrecedingCustNo(fm_cust_current.mf);
                    SetCustDetail(recent_w);

                    // 通知バーを更新できるように外部保持
                    SetPetsDetail(recent_w);
                    global::EvviZo.My.MyProject.Forms.MDIParentStart.m_cust_no_selected = _customer.mf;

                }
                // 移動または分割
                else
                {
                    // For a move or split the current customer is saved with an empty pet list.
                    // The notice text uses alxk for a move and alxj for a split.
                    this.SaveAsTypeAWithMonitored(fm_cust_current, new List<w.PetRecord>());

                    global::w.EtcFunction.ShowNotice((string)global::g.kk.alxi() + (!dialog.is_move ? (string)global::g.kk.alxj() : (string)global::g.kk.alxk()) + (string)global::g.kk.akyi());
                }

                System.Data.SqlClient.SqlConnection cn2 = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
                try
                {
                    System.Data.SqlClient.SqlCommand cm2 = cn2.CreateCommand();
                    cn2.Open();
                    // Formats the alxl statement with TBL_PETDATA and fm_cust_current.w, which was
                    // captured before any change. Only a failure of ExecuteNonQuery is swallowed;
                    // a failure to open the connection propagates out of this handler.
                    cm2.CommandText = string.Format(global::g.kk.alxl(), global::w.ac.TBL_PETDATA, fm_cust_current.w);
                    try
                    {
                        cm2.ExecuteNonQuery();
                    }
                    catch (Exception ex_b)
                    {
                        ProjectData.SetProjectError(ex_b);
                        Exception ex = ex_b;
                        ProjectData.ClearProjectError();
                    }
                    cn2.Close();
                }
                finally
                {
                    if (cn2 != null) ((IDisposable)cn2).Dispose();
                }
            }
        }


        private bool ConfirmExcludedPet(w.PetRecord fe_exclude)
        {
            bool functionReturnValue = true;

            return functionReturnValue;

        }


        private void MoveInsuredPet(string customerno)
        {

        }


        /// <summary>
        ///     顧客番号から顧客IDを取得する。 </summary>
        private int GetCustomerId(string customerno)
        {
            // Selects from TBL_CUSTDATA by the escaped customerno and returns the abrv column of
            // the first row. When no row matches, reading Rows[0] throws and the catch leaves the
            // result at 0, so 0 means either not found or failed.
            int functionReturnValue = 0;

            string[] str_s;
            System.Data.SqlClient.SqlDataAdapter ad;
            System.Data.DataTable dt;
            System.Exception ex;

            try
            {
                str_s = new string[5];
                str_s[0] = global::g.kk.aaqd();
                str_s[1] = global::w.ac.TBL_CUSTDATA;
                str_s[2] = global::g.kk.aaqe();
                str_s[3] = (string)EscapeSqlLiteral(customerno);
                str_s[4] = global::g.kk.ydw();

                ad = new System.Data.SqlClient.SqlDataAdapter(string.Concat(str_s), global::w.ac.ConnectionString1);
                dt = new System.Data.DataTable();
                ad.Fill(dt);
                functionReturnValue = Conversions.ToInteger(dt.Rows[0][global::g.kk.abrv()]);
            }
            catch (Exception ex_a)
            {
                ProjectData.SetProjectError(ex_a);
                ex = ex_a;
                ProjectData.ClearProjectError();
            }

            return functionReturnValue;
        }


        /// <summary>
        ///     保険動物情報より顧客番号ごとのペット数を取得する。 </summary>
        private int CountPets(string customerno)
        {
            //一覧のカウント
            int functionReturnValue = 0;

            // Builds the query from aaty, TBL_PETDATA, aate, the escaped customerno and ydw, and
            // returns the yha column of the first row. Any error, including an empty result,
            // returns 0 without a message.
            string[] str_s;
            System.Data.SqlClient.SqlDataAdapter ad;
            System.Data.DataTable dt;
            System.Exception ex;

            try
            {
                str_s = new string[5];
                str_s[0] = global::g.kk.aaty();
                str_s[1] = global::w.ac.TBL_PETDATA;
                str_s[2] = global::g.kk.aate();
                str_s[3] = (string)EscapeSqlLiteral(customerno);
                str_s[4] = global::g.kk.ydw();
                ad = new System.Data.SqlClient.SqlDataAdapter(string.Concat(str_s), global::w.ac.ConnectionString1);
                dt = new System.Data.DataTable();
                ad.Fill(dt);
                functionReturnValue = Conversions.ToInteger(dt.Rows[0][global::g.kk.yha()]);
            }
            catch (Exception ex_a)
            {
                ProjectData.SetProjectError(ex_a);
                ex = ex_a;
                ProjectData.ClearProjectError();
            }

            return functionReturnValue;
        }


        /// <summary>
        ///     お客様番号変更チェック。 </summary>
        /// <param name="fm_cust">
        ///     顧客情報型。 </param>
        private bool IsCustomerNoUnchanged(w.CustomerRecord fm_cust)
        {
            // Reads one value with ExecuteScalar for customer fm_cust.w and compares it with
            // fm_cust.E using a case-sensitive binary comparison; DBNull counts as an empty
            // string. Returns true only on an exact match. A database error shows a message and
            // returns false.
            bool functionReturnValue = false;

            System.Data.SqlClient.SqlConnection cn = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
            try
            {
                System.Data.SqlClient.SqlCommand cm = new System.Data.SqlClient.SqlCommand(string.Concat(global::g.kk.alvq(), global::w.ac.TBL_CUSTDATA, global::g.kk.aaqf(), Conversions.ToString(fm_cust.w), global::g.kk.yqa()), cn);
                try
                {
                    // -データベース接続
                    cn.Open();
                    // 、実行
                    object o = cm.ExecuteScalar();
                    string str_rak = Information.IsDBNull(o) ? "" : Conversions.ToString(o);
                    functionReturnValue = Operators.CompareString(str_rak, fm_cust.E, false) == 0;
                }
                catch (Exception ex_a)
                {
                    ProjectData.SetProjectError(ex_a);
                    Exception ex = ex_a;
                    MessageBox.Show(global::g.kk.alvr(), global::g.kk.aaca(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                    ProjectData.ClearProjectError();
                }
                finally
                {
                    cn.Close();
                }
            }
            finally
            {
                if (cn != null) ((IDisposable)cn).Dispose();
            }
            return functionReturnValue;
        }


        /// <summary>
        ///     ペットの登録値が変更されていないかをチェック。 </summary>
        private bool IsPetValueUnchanged(w.PetRecord fe_pet)
        {
            // Same check as IsCustomerNoUnchanged, but for a pet: the scalar read for fe_pet.w is
            // compared with fe_pet.o, with DBNull counting as empty. An error gives false after a
            // message.
            bool functionReturnValue = false;

            System.Data.SqlClient.SqlConnection cn = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
            try
            {
                System.Data.SqlClient.SqlCommand cm = cn.CreateCommand();
                cm.CommandText = global::g.kk.alvn() + global::w.ac.TBL_PETDATA + global::g.kk.ypz() + Conversions.ToString(fe_pet.w) + global::g.kk.alvo();

                try
                {
                    // -データベース接続
                    cn.Open();

                    object o = cm.ExecuteScalar();
                    string str_syl = Information.IsDBNull(o) ? "" : Conversions.ToString(o);

                    functionReturnValue = Operators.CompareString(str_syl, fe_pet.o, false) == 0;
                }
                catch (Exception ex_a)
                {
                    ProjectData.SetProjectError(ex_a);
                    Exception ex = ex_a;
                    MessageBox.Show(global::g.kk.alvp(), global::g.kk.aaca(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                    ProjectData.ClearProjectError();
                }
                finally
                {
                    cn.Close();
                }
            }
            finally
            {
                if (cn != null) ((IDisposable)cn).Dispose();
            }
            return functionReturnValue;
        }

        /// <summary>
        ///     顧客IDから顧客情報の値を取得する。 </summary>
        private string GetCustomerValue(int pet_id)
        {
            // Returns the first column of the first row selected from TBL_CUSTDATA with the aaqf
            // filter on pet_id. It returns an empty string when there is no row or the query
            // fails; on failure a message is shown first.
            string rak = "";

            string str_s = global::g.kk.alvl() + global::w.ac.TBL_CUSTDATA + global::g.kk.aaqf() + Conversions.ToString(pet_id);

            try
            {
                System.Data.SqlClient.SqlDataAdapter ad = new System.Data.SqlClient.SqlDataAdapter(str_s, global::w.ac.ConnectionString1);
                System.Data.DataTable dt = new System.Data.DataTable();
                ad.Fill(dt);

                if (dt.Rows.Count != 0)
                {
                    rak = dt.Rows[0][0].ToString();
                }
            }
            catch (Exception ex_a)
            {
                ProjectData.SetProjectError(ex_a);
                Exception ex = ex_a;
                MessageBox.Show(global::g.kk.alvm());
                ProjectData.ClearProjectError();
            }
            return rak;

        }
        /// <summary>
        ///     SQL の文字列リテラル内に置く値の単一引用符を二重にする。 </summary>
        /// <summary>
        ///  通知ウィンドウを表示する。
        /// </summary>
        private void ShowNoticeForm(string custno)
        {
            // Stores the new FormNotice in the shared EtcFunction.frm_notice, where
            // CloseNoticeForm finds it later.
            global::w.EtcFunction.frm_notice = new FormNotice(custno);
            global::w.EtcFunction.frm_notice.Show();
            Activate(); // うしろに下がるエラーを抑止する
        }


        /// <summary>
        ///     通知ウィンドウを閉じる。 </summary>
        private void CloseNoticeForm()
        {
            // The null check lets CloseNoticeForm be called when no notice is open, as
            // InsertPetData does on every failure. Setting the field to null afterwards makes a
            // second call do nothing.
            if (global::w.EtcFunction.frm_notice == null)
                return;

            global::w.EtcFunction.frm_notice.Close();
            global::w.EtcFunction.frm_notice.Dispose();
            global::w.EtcFunction.frm_notice = null;
        }

        /// <summary>
        ///     指定された名前の値をレジストリから取得する。 </summary>
        private string GetRegistryValue(string key_name, string val)
        {
            // The key path is nrc followed by the abon fragment. Registry.GetValue returns null
            // when that key does not exist and returns val when the name is missing, so val is the
            // result in both cases.
            string r_key_name = nrc + global::g.kk.abon();

            object fn_key_val = Microsoft.Win32.Registry.GetValue(r_key_name, key_name, val);
            string return_string = fn_key_val != null ? fn_key_val.ToString() : val;

            return return_string;
        }
        /// <summary>
        ///     指定された名前と値をレジストリに保存する。 </summary>
        private void SetRegistryValue(string key_name, string val)
        {
            // Registry.SetValue creates the key if it does not exist and stores val as a string
            // value.
            string r_key_name = nrc + global::g.kk.abon();

            Microsoft.Win32.Registry.SetValue(r_key_name, key_name, val);

        }

        /// <summary>
        ///     画像のプロパティ項目から文字列を取得する。 </summary>
        private string GetImagePropertyText(Image image)
        {
            //  タグ ID を16進数 で 取得
            int target_id = System.Convert.ToInt32((string)global::g.kk.ablr(), 16);

            string return_str = "";

            foreach (System.Drawing.Imaging.PropertyItem value_item in image.PropertyItems)
            {
                if (value_item.Id == target_id && value_item.Type == 2)
                {
                    // Trimming NUL characters from both ends drops the terminator that ASCII
                    // property values carry.
                    return_str = System.Text.Encoding.ASCII.GetString(value_item.Value).Trim(Convert.ToChar("\0"));
                }
            }

            checked
            {
                if (!"".Equals(return_str))
                {
                    // スペースで分割
                    return_str = return_str.Split(Convert.ToChar(" "))[0];

                    // 区切り文字を置換
                    return_str = Strings.Replace(return_str, (string)global::g.kk.zfm(), (string)global::g.kk.xpw(), 1, 2, CompareMethod.Text);
                }
            }

            return return_str;
        }


        /// <summary>
        ///     ペット画像情報を更新する。 </summary>
        private void RegisterPetImage(string str_path)
        {
            // ライトバージョンは画像機能実装なし
            if (global::w.EtcFunction.xet() == global::w.ac.ProductType.Light)
            {
                // 情報画面の更新
                SaveFaceImage(str_path);
                return;
            }

            // Starts at 1 for a pet with no stored images; otherwise it is the adtr value of the
            // first row plus one, so 3 becomes 4.
            int int_ctn = 1;

            // 最大の画像コントロール番号
            System.Data.DataTable dt = new System.Data.DataTable();
            {
                // This query runs outside the try below, so its failures reach the caller instead
                // of the message box.
                System.Data.SqlClient.SqlDataAdapter ad = new System.Data.SqlClient.SqlDataAdapter(global::g.kk.ypv() + global::w.ac.TBL_FACEIMAGE + global::g.kk.ypz() + Conversions.ToString(_selectedPet.w) + global::g.kk.alva(), global::w.ac.ConnectionString1);
                try
                {
                    ad.Fill(dt);
                    if (dt.Rows.Count > 0)
                    {
                        int_ctn = checked(Conversions.ToInteger(dt.Rows[0][global::g.kk.adtr()]) + 1);
                    }
                }
                finally
                {
                    if (ad != null) ((IDisposable)ad).Dispose();
                }
            }

            // The image is read before the insert so its property text can be stored with the row.
            // Like the query above, this call is outside the try.
            Image image = global::w.EtcFunction.CreateImage(str_path);

            // 本日の日付を取得
            DateTime current_today = Microsoft.VisualBasic.DateAndTime.Now;
            // The date is formatted with the ydn fragment and stored as a string.
            string str_today = current_today.ToString(global::g.kk.ydn());
            // 画像のプロパティから文字列を取得
            string str_time = this.GetImagePropertyText(image);

            // データベースに登録する
            try
            {
                // The inserted values are the pet's w, then aao, the sequence number, the date and
                // the property text, each wrapped in zfi and ydw. The first value ExecuteScalar
                // returns is taken as the new image id and used for the file name.
                System.Text.StringBuilder sb = new System.Text.StringBuilder();

                sb.Append(global::g.kk.zej() + global::w.ac.TBL_FACEIMAGE);
                sb.Append(global::g.kk.alvb());

                sb.Append(global::g.kk.zge());

                sb.Append(global::g.kk.alvc());
                sb.Append(global::g.kk.alvd());
                sb.Append(global::g.kk.alve());

                sb.Append(global::g.kk.zfh());

                {
                    sb.Append(_selectedPet.w);

                    sb.Append(global::g.kk.zfi() + EscapeSqlLiteral(_selectedPet.aao) + global::g.kk.ydw());

                    sb.Append(global::g.kk.zfi() + Conversions.ToString(int_ctn) + global::g.kk.ydw());
                    sb.Append(global::g.kk.zfi() + EscapeSqlLiteral(str_today) + global::g.kk.ydw());
                    sb.Append(global::g.kk.zfi() + EscapeSqlLiteral(str_time) + global::g.kk.ydw());
                }

                sb.Append(global::g.kk.ytg());
                sb.Append(global::g.kk.yyi());

                System.Data.SqlClient.SqlConnection cn = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
                int int_No;
                w.FaceImage fe_face;
                try
                {
                    System.Data.SqlClient.SqlCommand cm = new System.Data.SqlClient.SqlCommand(sb.ToString(), cn);

                    // -データベース接続
                    cn.Open();

                    // SQL実行
                    int_No = Conversions.ToInteger(cm.ExecuteScalar());

                    // 画像管理モジュールの更新
                    fe_face = new w.FaceImage();
                    // The FaceImage entry is added to `_selectedPet.abe` right after the insert,
                    // before the file is moved.
                    fe_face.Id = int_No;
                    fe_face.Seq = int_ctn;
                    fe_face.KarteNo = _selectedPet.aao;
                    fe_face.PetId = _selectedPet.w;
                    fe_face.Timestamp = str_today;
                    fe_face.ImageText = str_time;
                    _selectedPet.abe.Add(fe_face);

                    cn.Close();
                }
                finally
                {
                    if (cn != null) ((IDisposable)cn).Dispose();
                }

                // 生成先パスをフルパスで指定する
                string str_fulldest_path = System.IO.Path.GetFullPath(global::w.ac.PATH_DATA_IMAGE_DIR + global::g.kk.adwd() + Conversions.ToString(int_No) + global::g.kk.aaqr());

                // 画像ファイルを移動する
                if (System.IO.File.Exists(str_path))
                {
                    // Copies with overwrite and then deletes the source, so a file already named
                    // after this id is replaced. If the source file is missing, the row and the
                    // abe entry stay in place and only a message is shown.
                    System.IO.File.Copy(str_path, str_fulldest_path, true);
                    System.IO.File.Delete(str_path);
                }
                else
                {
                    System.Windows.Forms.MessageBox.Show(global::g.kk.alvf() + str_fulldest_path + global::g.kk.aemd(), "", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                }
            }
            catch (Exception ex_a)
            {
                ProjectData.SetProjectError(ex_a);
                Exception ex = ex_a;
                // Errors from building or running the insert and from copying or deleting the file
                // end here with a message; none are returned to the caller.
                System.Windows.Forms.MessageBox.Show(global::g.kk.alvg() + ex.Message, (string)global::g.kk.alvh(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }

        }

    }
}
