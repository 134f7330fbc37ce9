/*
 * Shows a pet for registration, prefilled from the _row, _petName, _petBirthday and _petSex
 * fields. The age box follows the birthday text. OK checks the name and the birthday, then calls
 * GetQueryResult, and the dialog closes with OK only when that result is not negative.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class DialogEparkPetAdd
    {
        // The EPARK visitor's pet as sent, shown for registration.
        private void DialogEparkPetAdd_Load(object sender, EventArgs e)
        {
            // The customer number and name come from the first two columns of _row; with no row or
            // fewer columns, the labels keep their text.
            if (this._row != null && this._row.Table.Columns.Count >= 2)
            {
                this.lbl_cust_no.Text = Conversions.ToString(this._row[0]);
                this.lbl_cust_name.Text = Conversions.ToString(this._row[1]);
            }
            this.tbx_pet_name.Text = this._petName;
            this.tbx_pet_birthday.Text = this._petBirthday;
            // The sex is applied only when it is a valid item index, so a value such as -1 or one
            // past the list leaves the combo box unchanged.
            if (this._petSex >= 0 && this._petSex < this.cbbx_pet_sex.Items.Count)
            {
                this.cbbx_pet_sex.SelectedIndex = this._petSex;
            }
            // The warning starts hidden and shows again through the name's TextChanged handler or
            // a failed OK.
            this.lbl_pet_warn.Visible = false;
            ShowAge();
        }

        // The age box follows the birthday.
        private void ShowAge()
        {
            DateTime birthday;
            if (DateTime.TryParse(this.tbx_pet_birthday.Text, out birthday))
            {
                string[] age = CalcAge(birthday);
                this.tbx_p2_pet_age.Text = age[0] + "." + age[1];
            }
            else
            {
                this.tbx_p2_pet_age.Text = "";
            }
        }

        private void tbx_pet_birthday_Enter(object sender, EventArgs e)
        {
            // The entry value is kept so CheckBirthdayInput receives it on Leave and on OK.
            this._orgValue = this.tbx_pet_birthday.Text;
        }

        private void tbx_pet_birthday_Leave(object sender, EventArgs e)
        {
            if (CheckBirthdayInput(this.tbx_pet_birthday, this._orgValue))
            {
                ShowAge();
            }
        }

        /// <summary>
        /// The age is recomputed on every edit, and unparseable text blanks it.
        /// </summary>
        private void tbx_pet_birthday_TextChanged(object sender, EventArgs e)
        {
            ShowAge();
        }

        private void btn_pet_calender_Click(object sender, EventArgs e)
        {
            TextBox tbx = this.tbx_pet_birthday;
            FormCalendar dlg = new FormCalendar(this.btn_pet_calender.PointToScreen(new Point(0, this.btn_pet_calender.Height)), ref tbx);
            dlg.ShowDialog(this);
        }

        // The name warning shows while the name is too long.
        private void tbx_pet_name_TextChanged(object sender, EventArgs e)
        {
            this.lbl_pet_warn.Visible = !IsPetNameLengthValid(this.tbx_pet_name);
        }

        /// <summary>
        /// OK: a name within the limit and a valid birthday; the pet is then registered.
        /// </summary>
        private void btn_ok_Click(object sender, EventArgs e)
        {
            // A blank name and a name that fails IsPetNameLengthValid both show the warning and
            // return focus to the name box.
            if (this.tbx_pet_name.Text.Trim() == "" || !IsPetNameLengthValid(this.tbx_pet_name))
            {
                this.lbl_pet_warn.Visible = true;
                this.tbx_pet_name.Focus();
                return;
            }
            if (!CheckBirthdayInput(this.tbx_pet_birthday, this._orgValue))
            {
                return;
            }
            // A negative result keeps the dialog open; zero or more closes it with OK.
            if (GetQueryResult() < 0)
            {
                return;
            }
            this.DialogResult = DialogResult.OK;
            this.Close();
        }

        // The registration statement of the EPARK pet: throws NotSupportedException.
        private string CreateSql()
        {
            throw new NotSupportedException("DialogEparkPetAdd.CreateSql");
        }
    }
}
