/*
 * Builds a fixed dialog with two card-kind buttons. On load it labels them with strings from
 * GlobalState.kk, and it exposes sBtnClickedKind and iButtonIndex to the caller.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
public partial class DialogRewriteSelectKind
{
   /// <summary>押されたカードの種類（ボタンの表示名、閉じただけなら空）</summary>
   internal string ClickedKind
   {
      get { return sBtnClickedKind; }
   }

   /// <summary>カードユニット初期化の結果</summary>
   internal int ButtonIndex
   {
      get { return iButtonIndex; }
   }

   [System.Diagnostics.DebuggerStepThrough()]
   private void InitializeComponent()
   {
      this.Panel1 = new System.Windows.Forms.Panel();
      this.pbx_icon = new System.Windows.Forms.PictureBox();
      this.Label1 = new System.Windows.Forms.Label();
      this.btn_roiko = new System.Windows.Forms.Button();
      this.btn_white = new System.Windows.Forms.Button();
      this.btn_dummy = new System.Windows.Forms.Button();
      this.Panel1.SuspendLayout();
      ((System.ComponentModel.ISupportInitialize)this.pbx_icon).BeginInit();
      this.SuspendLayout();
      //
      // Panel1
      //
      this.Panel1.BackColor = System.Drawing.Color.White;
      this.Panel1.Controls.Add(this.pbx_icon);
      this.Panel1.Controls.Add(this.Label1);
      this.Panel1.Dock = System.Windows.Forms.DockStyle.Top;
      this.Panel1.Location = new System.Drawing.Point(0, 0);
      this.Panel1.Name = "Panel1";
      this.Panel1.Size = new System.Drawing.Size(360, 60);
      this.Panel1.TabIndex = 0;
      //
      // pbx_icon
      //
      this.pbx_icon.Image = System.Drawing.SystemIcons.Question.ToBitmap();
      this.pbx_icon.Location = new System.Drawing.Point(12, 12);
      this.pbx_icon.Name = "pbx_icon";
      this.pbx_icon.Size = new System.Drawing.Size(36, 36);
      this.pbx_icon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage;
      this.pbx_icon.TabIndex = 0;
      this.pbx_icon.TabStop = false;
      //
      // Label1
      //
      this.Label1.Location = new System.Drawing.Point(56, 12);
      this.Label1.Name = "Label1";
      this.Label1.Size = new System.Drawing.Size(290, 36);
      this.Label1.TabIndex = 1;
      this.Label1.Text = "印刷するカードの種類を選択してください。";
      this.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
      //
      // btn_roiko
      //
      this.btn_roiko.Location = new System.Drawing.Point(30, 76);
      this.btn_roiko.Name = "btn_roiko";
      this.btn_roiko.Size = new System.Drawing.Size(140, 40);
      this.btn_roiko.TabIndex = 1;
      this.btn_roiko.UseVisualStyleBackColor = true;
      //
      // btn_white
      //
      this.btn_white.Location = new System.Drawing.Point(190, 76);
      this.btn_white.Name = "btn_white";
      this.btn_white.Size = new System.Drawing.Size(140, 40);
      this.btn_white.TabIndex = 2;
      this.btn_white.UseVisualStyleBackColor = true;
      //
      // btn_dummy
      //
      this.btn_dummy.Location = new System.Drawing.Point(0, 0);
      this.btn_dummy.Name = "btn_dummy";
      this.btn_dummy.Size = new System.Drawing.Size(1, 1);
      this.btn_dummy.TabIndex = 3;
      //
      // DialogRewriteSelectKind
      //
      this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
      this.ClientSize = new System.Drawing.Size(360, 132);
      this.Controls.Add(this.btn_dummy);
      this.Controls.Add(this.btn_white);
      this.Controls.Add(this.btn_roiko);
      this.Controls.Add(this.Panel1);
      this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
      this.MaximizeBox = false;
      this.MinimizeBox = false;
      this.Name = "DialogRewriteSelectKind";
      this.ShowInTaskbar = false;
      this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
      this.Text = "カード印刷";
      this.Panel1.ResumeLayout(false);
      ((System.ComponentModel.ISupportInitialize)this.pbx_icon).EndInit();
      this.ResumeLayout(false);
   }

   // ボタンの表示名はカードの種類名（btn_clik が押されたボタンの名前で分ける）
   private void DialogRewriteSelectKind_Load(object sender, EventArgs e)
   {
      btn_roiko.Text = (string)GlobalState.kk.alqx();
      btn_white.Text = (string)GlobalState.kk.alqy();
   }
}
}
