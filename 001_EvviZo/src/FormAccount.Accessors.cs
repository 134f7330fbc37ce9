/*
 * Each accessor casts its object owner to FormAccount and reads or writes one of its fields, so an
 * owner of any other type throws InvalidCastException. SetPetId may replace the incoming id with a
 * database value. It then passes the id to MDIParentStart, copies the resulting ids onto the form
 * and reloads the account. SetDropDownItems keeps the form's FormClosed handler on the current
 * DropDownItems only.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;
using Class_Customer = global::w.ClinicSettings;
using Class_Mmi = global::w.ac;

namespace EvviZo
{
    public partial class FormAccount
    {
        internal partial class Accessors
        {

            internal static FormPrintSettingReceipt GetFormPrintSettingReceipt(object owner)
            {
                return ((FormAccount)owner)._formPrintSettingReceipt;
            }

            internal static void SetFormPrintSettingReceipt(object owner, FormPrintSettingReceipt value)
            {
                ((FormAccount)owner)._formPrintSettingReceipt = value;
            }



            internal static FormPrintSettingBill GetFormPrintSettingBill(object owner)
            {
                return ((FormAccount)owner)._formPrintSettingBill;
            }

            internal static void SetFormPrintSettingBill(object owner, FormPrintSettingBill value)
            {
                ((FormAccount)owner)._formPrintSettingBill = value;
            }



            /// <summary>
            /// Delegate.Combine accepts a null current list, so the first handler becomes the whole
            /// list; adding one handler twice makes it run twice.
            /// </summary>
            internal static void AddFormHiding(object owner, FormHidingEventHandler value)
            {
                ((FormAccount)owner).mFormHiding = (FormHidingEventHandler)System.Delegate.Combine(((FormAccount)owner).mFormHiding, value);
            }



            /// <summary>
            /// Removing a handler that is not subscribed leaves the list unchanged, and removing
            /// the last one sets the field back to null.
            /// </summary>
            internal static void RemoveFormHiding(object owner, FormHidingEventHandler value)
            {
                ((FormAccount)owner).mFormHiding = (FormHidingEventHandler)System.Delegate.Remove(((FormAccount)owner).mFormHiding, value);
            }



            internal static void SetPetId(object owner, string value)
            {
                // The match against the pattern built from the digit count is case-sensitive, and
                // only an exact match triggers the database lookup.
                if (0 == Microsoft.VisualBasic.CompilerServices.Operators.CompareString(value, string.Concat(string.Format(string.Concat((string)global::g.kk.aboq(), Microsoft.VisualBasic.CompilerServices.Conversions.ToString(Class_Customer.GetCustNoDigit()), (string)global::g.kk.abor()), 0), (string)global::g.kk.arvy()), false))
                {
                    SqlDataAdapter sqlDataAdapter = new SqlDataAdapter(string.Concat((string)global::g.kk.asha(), Class_Mmi.TBL_PETDATA), Class_Mmi.ConnectionString1);
                    try
                    {
                        DataTable dataTable = new DataTable();
                        sqlDataAdapter.Fill(dataTable);
                        // The first column of the first row becomes the new value; an empty result
                        // throws here, before MDIParentStart is touched.
                        value = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dataTable.Rows[0][0]);
                    }
                    finally
                    {
                        if (sqlDataAdapter != null)
                        {
                            ((IDisposable)sqlDataAdapter).Dispose();
                        }
                    }
                }
                // SetAbPetId must run first because the three ids copied next are read back from
                // MDIParentStart; GetAccount(true) then reloads with them.
                MDIParentStart.SetAbPetId(value);
                ((FormAccount)owner).mAccount_pet_id = MDIParentStart.ab_pet_id;
                ((FormAccount)owner).mAccount_visitor_id = MDIParentStart.ab_visitor_id;
                ((FormAccount)owner).mAccount_spec_id = MDIParentStart.ab_spec_id;
                ((FormAccount)owner).GetAccount(true);
            }

            internal static DropDownItems GetDropDownItems(object owner)
            {
                return ((FormAccount)owner).__dropDownItems;
            }

            internal static void SetDropDownItems(object owner, DropDownItems value)
            {
                // The new delegate still unsubscribes the old one, since delegates compare equal
                // by target and method; only the current instance keeps the handler.
                FormClosedEventHandler eventHandler = new FormClosedEventHandler(((FormAccount)owner).DropDownItems_FormClosed);
                if (((FormAccount)owner).__dropDownItems != null)
                {
                    ((FormAccount)owner).__dropDownItems.FormClosed -= eventHandler;
                }

                ((FormAccount)owner).__dropDownItems = value;
                if (((FormAccount)owner).__dropDownItems != null)
                {
                    ((FormAccount)owner).__dropDownItems.FormClosed += eventHandler;
                }
            }
        }

        /// <summary>
        /// As a struct, assigning it copies every field.
        /// </summary>
        public struct AccountDataSet
        {
            public int pet_id;
            public string karte_no;
            public string petname_disp;
            public int visitor_id;
            public int spec_id;
            public int sheet_no;
            internal Class_Mmi.DataSet_SpecIns ds_spec_ins;
        }

        public delegate void FormHidingEventHandler(object sender, EventArgs e);
    }
}
