/*
 * Static helpers nested in FormCustInfo read and replace the form's dialog fields and its
 * hiding-event delegate, each taking the form as an object and casting it. The setters for nqo,
 * nqp and nqq first detach a FormClosing handler from the dialog being replaced. They then store
 * the new dialog and attach the handler to it, so the replaced dialog stops calling back into the
 * form. The last helper computes an age in whole years and months for GetAgeAndMonth.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class FormCustInfo : System.Windows.Forms.Form
    {
        internal partial class Д
        {
            internal static void baym(object Name, DialogPetRegisterEdit Value)
            {
                // A fresh delegate is built on each call, yet removing it still detaches the
                // earlier one, because delegates compare equal when their target and method match.
                System.Windows.Forms.FormClosingEventHandler obj = new System.Windows.Forms.FormClosingEventHandler(((FormCustInfo)Name).X);
                if ((((FormCustInfo)Name).nqo != null))
                {
                    ((FormCustInfo)Name).nqo.FormClosing -= obj;
                }


                ((FormCustInfo)Name).nqo = Value;
                // Passing null clears the field and leaves no handler attached to anything.
                if ((((FormCustInfo)Name).nqo != null))
                {
                    ((FormCustInfo)Name).nqo.FormClosing += obj;
                }
            }

            internal static DialogPetRegisterEdit bayi(object Name)
            {
                DialogPetRegisterEdit result = ((FormCustInfo)Name).nqp;
                return result;
            }

            internal static void bayn(object Name, DialogPetRegisterEdit Value)
            {
                System.Windows.Forms.FormClosingEventHandler obj = new System.Windows.Forms.FormClosingEventHandler(((FormCustInfo)Name).N);
                if ((((FormCustInfo)Name).nqp != null))
                {
                    ((FormCustInfo)Name).nqp.FormClosing -= obj;
                }

                ((FormCustInfo)Name).nqp = Value;
                if ((((FormCustInfo)Name).nqp != null))
                {
                    ((FormCustInfo)Name).nqp.FormClosing += obj;
                }
            }

            internal static DialogPetExcludeMove bayj(object Name)
            {
                DialogPetExcludeMove result = ((FormCustInfo)Name).nqq;
                return result;
            }

            internal static void υ(object Name, DialogPetExcludeMove Value)
            {
                System.Windows.Forms.FormClosingEventHandler obj = new System.Windows.Forms.FormClosingEventHandler(((FormCustInfo)Name).A);
                if ((((FormCustInfo)Name).nqq != null))
                {
                    ((FormCustInfo)Name).nqq.FormClosing -= obj;
                }

                ((FormCustInfo)Name).nqq = Value;
                if ((((FormCustInfo)Name).nqq != null))
                {
                    ((FormCustInfo)Name).nqq.FormClosing += obj;
                }
            }

            internal static DialogCustRegisterEdit bayk(object Name)
            {
                DialogCustRegisterEdit result = ((FormCustInfo)Name).nqr;
                return result;
            }

            /// <summary>
            /// Unlike the other setters, this one stores the dialog without wiring any FormClosing
            /// handler.
            /// </summary>
            internal static void bayl(object Name, DialogCustRegisterEdit Value)
            {
                ((FormCustInfo)Name).nqr = Value;
            }

            /// <summary>
            /// Combine and Remove add and drop subscribers on nrb; removing the last one leaves nrb
            /// null.
            /// </summary>
            internal static void υ(object Name, FormCustInfo.FormHidingEventHandler Value)
            {
                ((FormCustInfo)Name).nrb = (FormCustInfo.FormHidingEventHandler)System.Delegate.Combine(((FormCustInfo)Name).nrb, Value);
            }

            internal static void bayo(object Name, FormCustInfo.FormHidingEventHandler Value)
            {
                ((FormCustInfo)Name).nrb = (FormCustInfo.FormHidingEventHandler)System.Delegate.Remove(((FormCustInfo)Name).nrb, Value);
            }

            internal static string[] υ(object Name, System.DateTime YukoNisu)
            {
                System.DateTime @this;
                // The pet's b value is the reference date only when aas is 1 and b parses as a
                // date; otherwise the current time is used.
                if ((((FormCustInfo)Name)._selectedPet.aas == 1 && Information.IsDate((object)(((FormCustInfo)Name)._selectedPet.b))))
                {
                    @this = Conversions.ToDate(((FormCustInfo)Name)._selectedPet.b);
                }
                else
                {
                    @this = DateAndTime.Now;
                }

                int num = checked(@this.Year - YukoNisu.Year);
                int num2 = checked(@this.Month - YukoNisu.Month);
                int num3 = checked(@this.Day - YukoNisu.Day);
                // A negative day difference borrows one month, and a negative month difference
                // then borrows a year and adds 12. For a reference of month 3 day 10 and a
                // birthday four years earlier in month 5 day 20, the raw differences 4, -2 and -10
                // give months -3, then 3 years and 9 months.
                if ((num3 < 0))
                {
                    num2 = checked(num2 - 1);
                }

                if ((num2 < 0))
                {
                    num = checked(num - 1);
                    num2 = checked(12 + num2);
                }

                // Years come first and months second, both as strings.
                string[] result = {
                    num.ToString(),
                    num2.ToString()
                };
                return result;
            }
        }

        public delegate void FormHidingEventHandler(object sender, System.EventArgs e);
    }
}
