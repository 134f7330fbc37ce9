/*
 * Loads a customer's pets from SQL Server into the form's `_pets` list and `_petTable`, sends one
 * pet record update through EtcFunction, computes a millisecond difference between two time
 * strings, and keeps WinForms buttons placed over C1FlexGrid cells. BtnHostClass stores a grid's
 * Row and Column objects and repositions its button each time UpdatePosition is called. The nested
 * Д class swaps the form's dialog fields so that a FormClosing handler moves from the old dialog
 * to the new one. Its dispose routine frees the components container and then reaches the base
 * Form dispose through DisposeBase. Most failures are caught: LoadPetList shows the message, while
 * other methods clear the error and fall back to a default.
 */
namespace EvviZo
{
    using global::g;
    using global::w;
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.Data;
    using System.Data.SqlClient;
    using System.Drawing;
    using System.Runtime.CompilerServices;
    using System.Text;
    using System.Windows.Forms;

    public partial class FormCustInfo : Form
    {
        /// <summary>
        /// Rebuilds `_pets` and `_petTable` for one customer. Both are cleared first. A query is
        /// assembled from kk fragments with custId placed between aaqe and ydw, and every returned
        /// row is read into a new DataTable. When includeAll is false, the aauc fragment is added
        /// to the query. The table copy is kept in `_petTable`, and rows matching a second filter
        /// on custId become PetRecord entries. Any exception is shown in a message box, and `_pets`
        /// keeps whatever entries were added before the failure.
        /// </summary>
        private void LoadPetList(string custId, bool includeAll = false)
        {
            // This call runs before the try block, so the customer number is recorded even when
            // the query later fails, and an exception from this call is not caught here.
            global::w.EtcFunction.SetSelectedCustNo(custId);
            try
            {
                this._pets.Clear();
                // The previous table is disposed before the query runs, so `_petTable` stays null
                // when there are zero rows or the query fails; readers of it must handle null.
                if (this._petTable != null)
                {
                    this._petTable.Dispose();
                    this._petTable = null;
                }
                StringBuilder sb = new StringBuilder();
                sb.Append((string)kk.ypv() + ac.TBL_PETDATA);
                sb.Append((string)kk.aaqe() + custId + (string)kk.ydw());
                sb.Append((string)kk.akyj());
                if (!includeAll)
                {
                    sb.Append((string)kk.aauc());
                }
                sb.Append((string)kk.agri());
                sb.Append((string)kk.yqa());
                DataTable dtnpd = new DataTable();
                // DataTable.Load reads the whole result set before the using block ends, so the
                // connection can close straight after it.
                using (SqlConnection connection = new SqlConnection(ac.ConnectionString1))
                {
                    connection.Open();
                    SqlCommand command = new SqlCommand(sb.ToString(), connection);
                    dtnpd.Load(command.ExecuteReader());
                }
                if (dtnpd.Rows.Count != 0)
                {
                    // Copy gives `_petTable` its own rows, separate from dtnpd, which is only used
                    // for the Select below.
                    this._petTable = dtnpd.Copy();
                    // Only rows that pass the filter built from adtv, custId and ydw become pets;
                    // rows that fail it stay in `_petTable` but are not added to `_pets`.
                    foreach (DataRow row in dtnpd.Select((string)kk.adtv() + custId + (string)kk.ydw()))
                    {
                        global::w.PetRecord pet = new global::w.PetRecord();
                        pet.w = Conversions.ToInteger(row[(string)kk.yha()]);
                        // For integer fields, a DBNull is turned into an empty string before
                        // Conversions.ToInteger, which rejects an empty string. Such a row raises
                        // an exception, and the load stops in the catch block.
                        pet.aam = Conversions.ToInteger((row[(string)kk.abrv()] is DBNull) ? "" : row[(string)kk.abrv()].ToString());
                        pet.aan = (row[(string)kk.aauf()] is DBNull) ? "" : row[(string)kk.aauf()].ToString();
                        pet.w = Conversions.ToInteger(row[(string)kk.yha()].ToString());
                        pet.aao = (row[(string)kk.yhm()] is DBNull) ? "" : row[(string)kk.yhm()].ToString();
                        pet.aap = (row[(string)kk.abfc()] is DBNull) ? "" : row[(string)kk.abfc()].ToString();
                        pet.aaq = (row[(string)kk.ymf()] is DBNull) ? "" : row[(string)kk.ymf()].ToString();
                        pet.c = (row[(string)kk.yhn()] is DBNull) ? "" : row[(string)kk.yhn()].ToString();
                        pet.g = (row[(string)kk.yks()] is DBNull) ? "" : row[(string)kk.yks()].ToString();
                        pet.F = (row[(string)kk.yld()] is DBNull) ? "" : row[(string)kk.yld()].ToString();
                        pet.aar = Conversions.ToInteger((row[(string)kk.adtw()] is DBNull) ? "" : row[(string)kk.adtw()].ToString());
                        pet.aas = Conversions.ToInteger((row[(string)kk.yle()] is DBNull) ? "" : row[(string)kk.yle()].ToString());
                        pet.b = (row[(string)kk.ylf()] is DBNull) ? "" : row[(string)kk.ylf()].ToString();
                        pet.aat = Conversions.ToInteger((row[(string)kk.ykw()] is DBNull) ? "" : row[(string)kk.ykw()].ToString());
                        pet.Q = (row[(string)kk.yku()] is DBNull) ? "" : row[(string)kk.yku()].ToString();
                        pet.aau = (row[(string)kk.ykv()] is DBNull) ? "" : row[(string)kk.ykv()].ToString();
                        pet.W = (row[(string)kk.yla()] is DBNull) ? "" : row[(string)kk.yla()].ToString();
                        // The decimal field uses zero for DBNull instead of an empty string.
                        pet.aav = (row[(string)kk.ylc()] is DBNull) ? decimal.Zero : Conversions.ToDecimal(row[(string)kk.ylc()]);
                        pet.h = (row[(string)kk.ylb()] is DBNull) ? "" : row[(string)kk.ylb()].ToString();
                        pet.e = (row[(string)kk.ylu()] is DBNull) ? "" : row[(string)kk.ylu()].ToString();
                        pet.aaw = (row[(string)kk.ylr()] is DBNull) ? "" : row[(string)kk.ylr()].ToString();
                        pet.v = (row[(string)kk.yls()] is DBNull) ? "" : row[(string)kk.yls()].ToString();
                        pet.G = (row[(string)kk.ylt()] is DBNull) ? "" : row[(string)kk.ylt()].ToString();
                        pet.H = (row[(string)kk.ykr()] is DBNull) ? "" : row[(string)kk.ykr()].ToString();
                        pet.r = (row[(string)kk.ylv()] is DBNull) ? "" : row[(string)kk.ylv()].ToString();
                        pet.z = (row[(string)kk.ylw()] is DBNull) ? "" : row[(string)kk.ylw()].ToString();
                        pet.q = (row[(string)kk.adtx()] is DBNull) ? "" : row[(string)kk.adtx()].ToString();
                        pet.s = (row[(string)kk.adty()] is DBNull) ? "" : row[(string)kk.adty()].ToString();
                        pet.d = (row[(string)kk.adtz()] is DBNull) ? "" : row[(string)kk.adtz()].ToString();
                        pet.y = (row[(string)kk.adua()] is DBNull) ? "" : row[(string)kk.adua()].ToString();
                        pet.aax = (row[(string)kk.adub()] is DBNull) ? "" : row[(string)kk.adub()].ToString();
                        pet.t = (row[(string)kk.aduc()] is DBNull) ? "" : row[(string)kk.aduc()].ToString();
                        pet.M = (row[(string)kk.adud()] is DBNull) ? "" : row[(string)kk.adud()].ToString();
                        pet.K = (row[(string)kk.ymb()] is DBNull) ? "" : row[(string)kk.ymb()].ToString();
                        pet.E = (row[(string)kk.adue()] is DBNull) ? "" : row[(string)kk.adue()].ToString();
                        pet.S = (row[(string)kk.aduf()] is DBNull) ? "" : row[(string)kk.aduf()].ToString();
                        pet.aay = (row[(string)kk.adug()] is DBNull) ? "" : row[(string)kk.adug()].ToString();
                        pet.X = (row[(string)kk.aduh()] is DBNull) ? "" : row[(string)kk.aduh()].ToString();
                        pet.N = (row[(string)kk.adui()] is DBNull) ? "" : row[(string)kk.adui()].ToString();
                        pet.A = (row[(string)kk.aduj()] is DBNull) ? "" : row[(string)kk.aduj()].ToString();
                        pet.j = (row[(string)kk.aduk()] is DBNull) ? "" : row[(string)kk.aduk()].ToString();
                        pet.aaz = (row[(string)kk.adul()] is DBNull) ? "" : row[(string)kk.adul()].ToString();
                        pet.aba = (row[(string)kk.adum()] is DBNull) ? "" : row[(string)kk.adum()].ToString();
                        pet.J = (row[(string)kk.adun()] is DBNull) ? "" : row[(string)kk.adun()].ToString();
                        pet.V = (row[(string)kk.aduo()] is DBNull) ? "" : row[(string)kk.aduo()].ToString();
                        pet.D = (row[(string)kk.adup()] is DBNull) ? "" : row[(string)kk.adup()].ToString();
                        pet.R = (row[(string)kk.aduq()] is DBNull) ? "" : Conversions.ToString(row[(string)kk.aduq()]);
                        pet.O = (row[(string)kk.yhf()] is DBNull) ? "" : row[(string)kk.yhf()].ToString();
                        // abb and T are not read from the row; they are looked up from the value
                        // just stored in O, so O must be assigned before these two lines.
                        pet.abb = ClinicSettings.GetInsCorpName(pet.O);
                        pet.T = ClinicSettings.GetInsPlanName(pet.O);
                        pet.L = (row[(string)kk.adur()] is DBNull) ? "" : row[(string)kk.adur()].ToString();
                        pet.B = (row[(string)kk.adus()] is DBNull) ? "" : row[(string)kk.adus()].ToString();
                        pet.U = (row[(string)kk.ykj()] is DBNull) ? "" : Conversions.ToString(row[(string)kk.ykj()]);
                        pet.abc = (row[(string)kk.ykk()] is DBNull) ? "" : Conversions.ToString(row[(string)kk.ykk()]);
                        // abd has no DBNull check, so this column must hold a value in every
                        // returned row for the load to finish.
                        pet.abd = Conversions.ToInteger(row[(string)kk.yke()]);
                        pet.o = (row[(string)kk.aatg()] is DBNull) ? "" : row[(string)kk.aatg()].ToString();
                        pet.p = (row[(string)kk.adut()] is DBNull) ? "" : Conversions.ToString(row[(string)kk.adut()]);
                        pet.Z = (row[(string)kk.ykx()] is DBNull) ? "" : Conversions.ToString(row[(string)kk.ykx()]);
                        pet.I = (row[(string)kk.ymc()] is DBNull) ? "" : Conversions.ToString(row[(string)kk.ymc()]);
                        // The record is passed by ref so LoadPetFaceImage can change it before it
                        // is added to `_pets`.
                        this.LoadPetFaceImage(ref pet);
                        this._pets.Add(pet);
                    }
                }
            }
            catch (System.Exception exception1)
            {
                ProjectData.SetProjectError(exception1);
                System.Exception exception = exception1;
                MessageBox.Show(exception.Message);
                ProjectData.ClearProjectError();
            }
        }
        
        /// <summary>
        /// Sends an update through EtcFunction.UpdateVitaCR_VFile_PetInf. It passes the yha value
        /// of the first row of nsa, the string in nsu, the decimal in nsl, a version of -1 and
        /// fixed kk fragments. nsa must have at least one row. Any exception, including one from an
        /// empty table, is cleared without a message, so nothing is sent and the caller is not
        /// told.
        /// </summary>
        internal void UpdateVitaCRPetInfo()
        {
            try
            {
                int nextItemSerialNumberInTransition = Conversions.ToInteger(this.nsa.Rows[0][(string)kk.yha()]);
                string transitionUserID = this.nsu;
                int version = -1;
                decimal totalServiceUnits = this.nsl;
                global::w.EtcFunction.UpdateVitaCR_VFile_PetInf(nextItemSerialNumberInTransition, transitionUserID, version, (string)kk.akwa(), (string)kk.akwb(), (string)kk.afnk(), "", "", totalServiceUnits);
            }
            catch (System.Exception exception1)
            {
                ProjectData.SetProjectError(exception1);
                System.Exception exception = exception1;
                ProjectData.ClearProjectError();
            }
        }
        
        private void G(object sender, C1.Win.C1FlexGrid.RangeEventArgs e)
        {
        }

        private void b(object sender, PreviewKeyDownEventArgs e)
        {
            // ntd is only set to true here, for Up or Down while the scroll-only setting is on;
            // other keys leave it unchanged.
            if (ClinicSettings.IsPetListScrollOnly() && ((e.KeyCode == Keys.Up) || (e.KeyCode == Keys.Down)))
            {
                this.ntd = true;
            }
        }
        
        /// <summary>
        /// Returns secondTime minus firstTime in milliseconds, or -1 if either string cannot be
        /// parsed. Each time is split on the zfm fragment. Element 1 is read as minutes, and
        /// element 2 is split on the xmk fragment into seconds and milliseconds. Element 0 is never
        /// read. Example: minutes 5 and 6, seconds 10 and 2, milliseconds 200 and 50 give 60000 -
        /// 8000 - 150 = 51850. A later first time gives a negative result.
        /// </summary>
        private int GetMillisecondsBetween(string firstTime, string secondTime)
        {
            int result = -1;
            try
            {
                string[] firstParts = Strings.Split(firstTime, (string)kk.zfm(), -1, CompareMethod.Binary);
                string[] secondParts = Strings.Split(secondTime, (string)kk.zfm(), -1, CompareMethod.Binary);
                int firstMinute = Conversions.ToInteger(firstParts[1]);
                int secondMinute = Conversions.ToInteger(secondParts[1]);
                int minuteDiff = checked(secondMinute - firstMinute);
                int firstSecond = Conversions.ToInteger(Strings.Split(firstParts[2], (string)kk.xmk(), -1, CompareMethod.Binary)[0]);
                int secondSecond = Conversions.ToInteger(Strings.Split(secondParts[2], (string)kk.xmk(), -1, CompareMethod.Binary)[0]);
                int secondDiff = checked(secondSecond - firstSecond);
                int firstMilli = Conversions.ToInteger(Strings.Split(firstParts[2], (string)kk.xmk(), -1, CompareMethod.Binary)[1]);
                int secondMilli = Conversions.ToInteger(Strings.Split(secondParts[2], (string)kk.xmk(), -1, CompareMethod.Binary)[1]);
                int milliDiff = checked(secondMilli - firstMilli);
                // checked arithmetic makes an overflow throw, and the catch turns it into the -1
                // result.
                result = checked((minuteDiff * 60 * 1000) + (secondDiff * 1000) + milliDiff);
            }
            catch (Exception exception1)
            {
                ProjectData.SetProjectError(exception1);
                Exception exception = exception1;
                ProjectData.ClearProjectError();
            }
            return result;
        }

        /// <summary>
        /// Gives the nested Д class a way to reach base.Dispose, which only code inside
        /// FormCustInfo can call through base.
        /// </summary>
        private void DisposeBase(bool disposing)
        {
            base.Dispose(disposing);
        }

        /// <summary>
        /// Keeps a Button over one C1FlexGrid cell. The Row and Column objects are stored instead
        /// of plain numbers, and UpdatePosition reads their current Index on every call, so the
        /// position comes from where that row and column are at that moment.
        /// </summary>
        public class BtnHostClass
        {
            internal C1.Win.C1FlexGrid.C1FlexGrid Grid;
            internal Button HostedButton;
            internal C1.Win.C1FlexGrid.Row HostRow;
            internal C1.Win.C1FlexGrid.Column HostColumn;

            /// <summary>
            /// row and col must be valid indices, because the Rows and Cols lookups run outside the
            /// try and throw for out-of-range values. A failure to add the button to grid.Controls
            /// is cleared silently, leaving the object built but the button not hosted.
            /// </summary>
            internal BtnHostClass(C1.Win.C1FlexGrid.C1FlexGrid grid, Button button, int row, int col)
            {
                this.Grid = grid;
                this.HostedButton = button;
                this.HostRow = grid.Rows[row];
                this.HostColumn = grid.Cols[col];
                try
                {
                    grid.Controls.Add(button);
                }
                catch (System.Exception exception)
                {
                    ProjectData.SetProjectError(exception);
                    ProjectData.ClearProjectError();
                }
            }
            /// <summary>
            /// After this call HostedButton is null, so UpdatePosition must not be called again on
            /// this object while its row and column still have valid indices.
            /// </summary>
            internal void RemoveButton()
            {
                this.Grid.Controls.Remove(this.HostedButton);
                this.HostedButton = null;
            }
            /// <summary>
            /// Returns false only when the stored row or column has a negative Index; otherwise it
            /// returns true, whether the button ended up shown or hidden. The button takes the cell
            /// rectangle and is made visible only when that rectangle has positive width and height
            /// and overlaps the grid's client area. A cell scrolled out of view is therefore
            /// hidden.
            /// </summary>
            internal bool UpdatePosition()
            {
                int rowIndex = this.HostRow.Index;
                int colIndex = this.HostColumn.Index;
                bool flag;
                if ((rowIndex < 0) || (colIndex < 0))
                {
                    flag = false;
                }
                else
                {
                    Rectangle rectangle = this.Grid.GetCellRect(rowIndex, colIndex, false);
                    if ((rectangle.Width > 0) && (rectangle.Height > 0) && rectangle.IntersectsWith(this.Grid.ClientRectangle))
                    {
                        this.HostedButton.Bounds = rectangle;
                        this.HostedButton.Visible = true;
                        flag = true;
                    }
                    else
                    {
                        this.HostedButton.Visible = false;
                        flag = true;
                    }
                }
                return flag;
            }
        }

        /// <summary>
        /// fg holds a DialogCustRegisterEdit in tpu, and its tpv handler hides that dialog; tpu
        /// must be set before tpv is raised.
        /// </summary>
        internal class fg
        {
            public DialogCustRegisterEdit tpu;

            public fg()
            {
            }

            [SpecialName]
            public void tpv(object sender, EventArgs e)
            {
                this.tpu.Visible = false;
            }
        }

        internal partial class Д
        {
            public Д()
            {
            }
            /// <summary>
            /// Disposes the form's components only when disposing is true and the container exists.
            /// The finally block makes DisposeBase run even if that dispose throws.
            /// </summary>
            internal static void υ(object obj, bool disposing)
            {
                try
                {
                    if (disposing && (((FormCustInfo) obj).components != null))
                    {
                        ((FormCustInfo) obj).components.Dispose();
                    }
                }
                finally
                {
                    ((FormCustInfo) obj).DisposeBase(disposing);
                }
            }
            /// <summary>
            /// Returns the dialog stored in nqm.
            /// </summary>
            internal static DialogCustRegisterEdit υ(object obj)
            {
                return ((FormCustInfo) obj).nqm;
            }
            /// <summary>
            /// Replaces nqm and moves the FormClosing subscription for the form's E handler. The
            /// handler is removed from the old dialog, the field is set, and then the handler is
            /// added to the new dialog, so the old dialog no longer calls E. A freshly built
            /// delegate can be removed because delegates compare by target and method. Passing null
            /// only detaches the old dialog.
            /// </summary>
            internal static void υ(object obj, DialogCustRegisterEdit value)
            {
                FormClosingEventHandler handler = new FormClosingEventHandler(((FormCustInfo) obj).E);
                if (((FormCustInfo) obj).nqm != null)
                {
                    ((FormCustInfo) obj).nqm.FormClosing -= handler;
                }
                ((FormCustInfo) obj).nqm = value;
                if (((FormCustInfo) obj).nqm != null)
                {
                    ((FormCustInfo) obj).nqm.FormClosing += handler;
                }
            }
            /// <summary>
            /// Returns nqn; the matching setter is the overload below.
            /// </summary>
            internal static DialogPetRegisterEdit bayg(object obj)
            {
                return ((FormCustInfo) obj).nqn;
            }
            /// <summary>
            /// Same replacement pattern as the nqm setter, applied to nqn and its
            /// `__nd4735e3a265e16eee03f5971` FormClosing handler.
            /// </summary>
            internal static void υ(object obj, DialogPetRegisterEdit value)
            {
                FormClosingEventHandler handler = new FormClosingEventHandler(((FormCustInfo) obj).__nd4735e3a265e16eee03f5971);
                if (((FormCustInfo) obj).nqn != null)
                {
                    ((FormCustInfo) obj).nqn.FormClosing -= handler;
                }
                ((FormCustInfo) obj).nqn = value;
                if (((FormCustInfo) obj).nqn != null)
                {
                    ((FormCustInfo) obj).nqn.FormClosing += handler;
                }
            }
            /// <summary>
            /// Returns nqo.
            /// </summary>
            internal static DialogPetRegisterEdit bayh(object obj)
            {
                return ((FormCustInfo) obj).nqo;
            }
        }
    }
}
