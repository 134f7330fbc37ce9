using System;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	/// <summary>
	/// SOAP entry of a consult: subjective, objective, assessment and plan with the vital signs and
	/// the doctor, entered new for the consult or edited from its row.
	/// </summary>
	public partial class DialogEkarteSOAPAddEdit : System.Windows.Forms.Form
	{
		// The consult the new SOAP belongs to.
		private int _historyId;

		// A new SOAP of the pet's consult.
		public DialogEkarteSOAPAddEdit(int pet_id, int history_id)
		{
			// The phrase sections of the medical terms: chief complaint, symptom, diagnosis, treatment.
			_categoryCc = 10;
			_categorySx = 20;
			_categoryDiag = 40;
			_categoryTreat = 50;
			_categoryTable = new DataTable();
			_phraseTable = new DataTable();
			Load += DialogEkarteSOAPAddEdit_Load;
			InitializeComponent();
			_patientId = pet_id;
			_historyId = history_id;
			_soapId = -1;
			returnValue = -1;
			btn_edit.Visible = false;
		}

		// The SOAP of the row, to edit.
		public DialogEkarteSOAPAddEdit(DataRow row)
			: this(Conversions.ToInteger(row[(string)global::g.kk.yha()]), Conversions.ToInteger(row[(string)global::g.kk.ahax()]))
		{
			_sourceRow = row;
			_soapId = Conversions.ToInteger(row["soap_id"]);
			returnValue = _soapId;
			tbx_subjective.Text = Conversions.ToString(row["subjective"]);
			tbx_objective.Text = Conversions.ToString(row["objective"]);
			tbx_assessment.Text = Conversions.ToString(row["assessment"]);
			tbx_plan.Text = Conversions.ToString(row["plan"]);
			tbx_bw.Text = Conversions.ToString(row["bw"]);
			tbx_bt.Text = Conversions.ToString(row["bt"]);
			tbx_p_rate.Text = Conversions.ToString(row["p_rate"]);
			tbx_r_rate.Text = Conversions.ToString(row["r_rate"]);
			cbbx_doctor_name.Text = Conversions.ToString(row["doctor_name"]);
			_initialText = tbx_subjective.Text + tbx_objective.Text + tbx_assessment.Text + tbx_plan.Text;
			btn_add.Visible = false;
			btn_edit.Visible = true;
		}

		// Saves the SOAP (a new row, or the edited one) and closes with OK; a failure is shown and the
		// entry stays open.
		private void SaveSoap()
		{
			try
			{
				using (SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1))
				{
					connection.Open();
					SqlCommand command = connection.CreateCommand();
					if (_soapId == -1)
					{
						command.CommandText = "INSERT INTO " + global::w.ac.TBL_SOAP
							+ " (" + (string)global::g.kk.ahax() + ", " + (string)global::g.kk.yha() + ", subjective, objective, assessment, plan, bw, bt, p_rate, r_rate, doctor_name, upd_date)"
							+ " VALUES (@history_id, @pet_id, @subjective, @objective, @assessment, @plan, @bw, @bt, @p_rate, @r_rate, @doctor_name, @upd_date);"
							+ " SELECT SCOPE_IDENTITY()";
					}
					else
					{
						command.CommandText = "UPDATE " + global::w.ac.TBL_SOAP
							+ " SET subjective = @subjective, objective = @objective, assessment = @assessment, plan = @plan, bw = @bw, bt = @bt,"
							+ " p_rate = @p_rate, r_rate = @r_rate, doctor_name = @doctor_name, upd_date = @upd_date WHERE soap_id = @soap_id;"
							+ " SELECT @soap_id";
						command.Parameters.AddWithValue("@soap_id", _soapId);
					}
					command.Parameters.AddWithValue("@history_id", _historyId);
					command.Parameters.AddWithValue("@pet_id", _patientId);
					command.Parameters.AddWithValue("@subjective", tbx_subjective.Text);
					command.Parameters.AddWithValue("@objective", tbx_objective.Text);
					command.Parameters.AddWithValue("@assessment", tbx_assessment.Text);
					command.Parameters.AddWithValue("@plan", tbx_plan.Text);
					command.Parameters.AddWithValue("@bw", VitalValue(tbx_bw));
					command.Parameters.AddWithValue("@bt", VitalValue(tbx_bt));
					command.Parameters.AddWithValue("@p_rate", VitalValue(tbx_p_rate));
					command.Parameters.AddWithValue("@r_rate", VitalValue(tbx_r_rate));
					command.Parameters.AddWithValue("@doctor_name", cbbx_doctor_name.Text);
					command.Parameters.AddWithValue("@upd_date", DateTime.Now);
					returnValue = Conversions.ToInteger(command.ExecuteScalar());
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
				return;
			}
			isEdited = true;
			DialogResult = DialogResult.OK;
		}

		// A vital sign box's number, or no value when it is empty or not a number.
		private static object VitalValue(TextBox box)
		{
			double value;
			return double.TryParse(box.Text, out value) ? (object)value : DBNull.Value;
		}
	}
}
