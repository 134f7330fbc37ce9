using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
[DesignerGenerated()]
public partial class DialogRewriteSelectKind : Form
{
#region memberList
   private IContainer components;

   [AccessedThroughProperty("Panel1")]
   private Panel _Panel1;

   [AccessedThroughProperty("btn_roiko")]
   private Button _btn_roiko;

   [AccessedThroughProperty("btn_white")]
   private Button _btn_white;

   [AccessedThroughProperty("pbx_icon")]
   private PictureBox _pbx_icon;

   [AccessedThroughProperty("Label1")]
   private Label _Label1;

   [AccessedThroughProperty("btn_dummy")]
   private Button _btn_dummy;

   public DialogRewriteSelectKind()
   {
      this.Shown += new EventHandler(this.DialogRewriteSelectKind_Shown);
      this.Load += new EventHandler(this.DialogRewriteSelectKind_Load);
      sBtnClickedKind = "";
      iButtonIndex = 0;
      this.InitializeComponent();
   }

   [DebuggerNonUserCode()]
   protected override void Dispose(bool disposing)
   {
      try
      {
         if (disposing && this.components != null)
         {
            this.components.Dispose();
         }
      }
      finally
      {
         base.Dispose(disposing);
      }
   }
   internal virtual Panel Panel1
   {
      get
      {
         return this._Panel1;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._Panel1 = value;
      }
   }

   internal virtual Button btn_roiko
   {
      get
      {
         Button value = _btn_roiko;
         return value;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         EventHandler value2 = new EventHandler(this.btn_clik);
         if (_btn_roiko != null)
         {
            _btn_roiko.Click -= value2;
         }

         _btn_roiko = value;
         if (_btn_roiko != null)
         {
            _btn_roiko.Click += value2;
         }
      }
   }

   internal virtual Button btn_white
   {
      get
      {
         Button value = _btn_white;
         return value;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         EventHandler value2 = new EventHandler(this.btn_clik);
         if (_btn_white != null)
         {
            _btn_white.Click -= value2;
         }

         _btn_white = value;
         if (_btn_white != null)
         {
            _btn_white.Click += value2;
         }
      }
   }

   internal virtual PictureBox pbx_icon
   {
      get
      {
         return this._pbx_icon;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._pbx_icon = value;
      }
   }

   internal virtual Label Label1
   {
      get
      {
         return this._Label1;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._Label1 = value;
      }
   }

   internal virtual Button btn_dummy
   {
      get
      {
         return this._btn_dummy;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._btn_dummy = value;
      }
   }
   internal string sBtnClickedKind;

   internal int iButtonIndex;
#endregion
#region methods
   private void DialogRewriteSelectKind_Shown(object sender, EventArgs e)
   {
      btn_dummy.Focus();
   }

   private void btn_clik(object sender, EventArgs e)
   {
      short result_kind = 0;
      sBtnClickedKind = ((Button)sender).Text;
      base.Text = base.Text + GlobalState.kk.aelt() + sBtnClickedKind + GlobalState.kk.aeoy();
      Update();
      Application.DoEvents();
      global::w.RewriteCard.sBln_RWInitFlag = false;
      global::w.RewriteCard.sBln_RWCancel = false;
      global::w.ClinicSettings.SetRewriteComPara();
      Cursor = Cursors.WaitCursor;
      switch (sBtnClickedKind)
      {
         case var value when value == GlobalState.kk.alqx():
         {
            result_kind = 48;
            break;
         }
         case var value2 when value2 == GlobalState.kk.alqy():
         {
            switch (global::w.ClinicSettings.GetRewriteWhiteCardKind())
            {
               case 0:
               {
                  result_kind = 50;
                  break;
               }
               case 1:
               {
                  result_kind = 55;
                  break;
               }
               case 2:
               {
                  result_kind = 56;
                  break;
               }
            }
            break;
         }
      }

      iButtonIndex = global::w.RewriteCard.setInitReWriteABS(result_kind);
      Cursor = Cursors.Default;
      Close();
   }
#endregion
}
}
