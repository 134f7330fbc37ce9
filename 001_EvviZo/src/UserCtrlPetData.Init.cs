/*
 * Sets up a control whose only child is a hidden zero-size label, and finds a pet's document
 * files. SetDocumentButtons takes the id from the row and asks FindDocument once for each suffix
 * pair. It stores each path in a button's Tag and enables that button only when a path was found.
 */
using System.IO;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.CompilerServices;

namespace EvviZo
{
    public partial class UserCtrlPetData
    {
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.Label1 = new System.Windows.Forms.Label();
            this.SuspendLayout();
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(0, 0);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(0, 0);
            this.Label1.TabIndex = 0;
            this.Label1.Visible = false;
            //
            // UserCtrlPetData
            //
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.Label1);
            this.DoubleBuffered = true;
            this.Name = "UserCtrlPetData";
            this.Size = new System.Drawing.Size(310, 436);
            this.ResumeLayout(false);
        }

        /// <summary>
        /// Points the Word and Excel buttons at the pet's document files (the first suffix found of
        /// each pair); a button without a file stays disabled.
        /// </summary>
        private void SetDocumentButtons(global::System.Data.DataRow d)
        {
            string id = Conversions.ToString(d[(string)g.kk.yha()]);
            string word = FindDocument(id, (string)g.kk.ykf(), (string)g.kk.ykg());
            string excel = FindDocument(id, (string)g.kk.ykh(), (string)g.kk.yki());
            pbxStartGK.Tag = word;
            // FindDocument returns "" when nothing exists, so the length test keeps that button
            // disabled.
            pbxStartGK.Enabled = word.Length > 0;
            pbxStartXL.Tag = excel;
            pbxStartXL.Enabled = excel.Length > 0;
        }

        private string FindDocument(string id, string suffix1, string suffix2)
        {
            // suffix1 wins when both files exist; suffix2 is checked only when no suffix1 file
            // exists.
            foreach (string suffix in new string[] { suffix1, suffix2 })
            {
                // GetFullPath resolves a relative DocumentFolder against the process's current
                // directory.
                string path = Path.GetFullPath(DocumentFolder + (string)g.kk.aaqo() + id + suffix);
                if (File.Exists(path))
                {
                    return path;
                }
            }
            return "";
        }
    }
}
