using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
[DesignerGenerated()]
public partial class DialogRyokinDispType : Form
{
#region memberList
   private IContainer components;

   [AccessedThroughProperty("Panel1")]
   private Panel _Panel1;

   [AccessedThroughProperty("btn_cancel")]
   private Button _btn_cancel;

   [AccessedThroughProperty("btn_ok")]
   private Button _btn_ok;

   [AccessedThroughProperty("rbtn_disp_both")]
   private RadioButton _rbtn_disp_both;

   [AccessedThroughProperty("rbtn_disp_supplement")]
   private RadioButton _rbtn_disp_supplement;

   [AccessedThroughProperty("rbtn_disp_normal")]
   private RadioButton _rbtn_disp_normal;

   [AccessedThroughProperty("GroupBox1")]
   private GroupBox _GroupBox1;

   [AccessedThroughProperty("cbx_is_disp_tooltip")]
   private CheckBox _cbx_is_disp_tooltip;

   [AccessedThroughProperty("Label1")]
   private Label _Label1;

   public DialogRyokinDispType()
   {
      this.Load += new EventHandler(this.DialogRyokinDispType_Load);
      cSRM004 = (string)GlobalState.kk.zkn();
      Ret = 1;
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

   internal virtual Button btn_cancel
   {
      get
      {
         Button value = _btn_cancel;
         return value;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         EventHandler value2 = new EventHandler(this.btn_cancel_Click);
         if (_btn_cancel != null)
         {
            _btn_cancel.Click -= value2;
         }

         _btn_cancel = value;
         if (_btn_cancel != null)
         {
            _btn_cancel.Click += value2;
         }
      }
   }

   internal virtual Button btn_ok
   {
      get
      {
         Button value = _btn_ok;
         return value;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         EventHandler value2 = new EventHandler(this.btn_ok_Click);
         if (_btn_ok != null)
         {
            _btn_ok.Click -= value2;
         }

         _btn_ok = value;
         if (_btn_ok != null)
         {
            _btn_ok.Click += value2;
         }
      }
   }

   internal virtual RadioButton rbtn_disp_both
   {
      get
      {
         return this._rbtn_disp_both;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._rbtn_disp_both = value;
      }
   }

   internal virtual RadioButton rbtn_disp_supplement
   {
      get
      {
         return this._rbtn_disp_supplement;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._rbtn_disp_supplement = value;
      }
   }

   internal virtual RadioButton rbtn_disp_normal
   {
      get
      {
         return this._rbtn_disp_normal;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._rbtn_disp_normal = value;
      }
   }

   internal virtual GroupBox GroupBox1
   {
      get
      {
         return this._GroupBox1;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._GroupBox1 = value;
      }
   }

   internal virtual CheckBox cbx_is_disp_tooltip
   {
      get
      {
         CheckBox value = _cbx_is_disp_tooltip;
         return value;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         EventHandler value2 = new EventHandler(this.cbx_is_disp_tooltip_CheckedChanged);
         if (_cbx_is_disp_tooltip != null)
         {
            _cbx_is_disp_tooltip.CheckedChanged -= value2;
         }

         _cbx_is_disp_tooltip = value;
         if (_cbx_is_disp_tooltip != null)
         {
            _cbx_is_disp_tooltip.CheckedChanged += value2;
         }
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
   private readonly string cSRM004;

   internal int Ret;
#endregion
#region methods
   private void btn_cancel_Click(object sender, EventArgs e)
   {
      DialogResult = DialogResult.Cancel;
      Close();
   }
#endregion
}
}
