/*
 * Holds part of the consult-history form: properties that wrap its labels, panels, radio buttons
 * and picture boxes, a static constructor that sets bar sizes, style strings and numeric
 * constants, and slots for the add and edit dialogs the form works with. Setters of controls that
 * carry handlers detach them from the outgoing control and attach them to the incoming one, so
 * events follow whichever instance is assigned. The remaining methods react to UI events, reload
 * when shared master data changes, and query the consult history table for CurrentKarte.w on a
 * given date. These queries report any database error in a message box and answer false.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Threading;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class FormConsultHistory : global::System.Windows.Forms.Form
	{
		/// <summary>
		/// Stores and returns the label in mqv with no other logic. The setter is marked
		/// Synchronized, so each assignment takes a lock on this form instance. The other plain
		/// Label and Panel properties here follow the same shape over their own fields.
		/// </summary>
		internal virtual global::System.Windows.Forms.Label cq
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mqv;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mqv = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cK
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mqw;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mqw = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cs
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mqx;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mqx = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cd
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mqy;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mqy = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cy
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mqz;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mqz = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label c1
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mra;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mra = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label ct
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mrb;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mrb = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cM
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mrc;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mrc = value;
			}
		}

		/// <summary>
		/// Assigning a radio button moves the nbv CheckedChanged handler: it is removed from the
		/// old control first and then added to the new one. A replaced control therefore keeps no
		/// handler, and reassigning the same control leaves exactly one subscription. Assigning
		/// null only unhooks the old control.
		/// </summary>
		internal virtual global::System.Windows.Forms.RadioButton L
		{
			get
			{
				global::System.Windows.Forms.RadioButton result;
				result = this.mrf;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				// A fresh delegate is built on each call; removal still works because delegates
				// over the same method and target compare equal.
				global::System.EventHandler eventHandler = new global::System.EventHandler(this.nbv);
				bool flag = this.mrf != null;
				if (flag)
				{
					this.mrf.CheckedChanged -= eventHandler;
				}
				this.mrf = value;
				flag = (this.mrf != null);
				if (flag)
				{
					this.mrf.CheckedChanged += eventHandler;
				}
			}
		}

		/// <summary>
		/// Same swap as L, but it wires nbu to this button's CheckedChanged.
		/// </summary>
		internal virtual global::System.Windows.Forms.RadioButton B
		{
			get
			{
				global::System.Windows.Forms.RadioButton result;
				result = this.mrg;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = new global::System.EventHandler(this.nbu);
				bool flag = this.mrg != null;
				if (flag)
				{
					this.mrg.CheckedChanged -= eventHandler;
				}
				this.mrg = value;
				flag = (this.mrg != null);
				if (flag)
				{
					this.mrg.CheckedChanged += eventHandler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Panel cZ
		{
			get
			{
				global::System.Windows.Forms.Panel result;
				result = this.mri;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mri = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cE
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mrj;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mrj = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cS
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mrk;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mrk = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label c2
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mrl;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mrl = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cX
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mrm;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mrm = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cN
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mrn;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mrn = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cA
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mro;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mro = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cj
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mrq;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mrq = value;
			}
		}

		/// <summary>
		/// Mouse entry and exit over this picture box drive ShowTagTooltip and HideTagTooltip. Both
		/// handlers move together when the box is replaced, so the show and hide pair always sits
		/// on the same control.
		/// </summary>
		internal virtual global::System.Windows.Forms.PictureBox vho
		{
			get
			{
				global::System.Windows.Forms.PictureBox result;
				result = this.mrt;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = new global::System.EventHandler(this.HideTagTooltip);
				global::System.EventHandler eventHandler2 = new global::System.EventHandler(this.ShowTagTooltip);
				bool flag = this.mrt != null;
				if (flag)
				{
					this.mrt.MouseLeave -= eventHandler;
					this.mrt.MouseEnter -= eventHandler2;
				}
				this.mrt = value;
				flag = (this.mrt != null);
				if (flag)
				{
					this.mrt.MouseLeave += eventHandler;
					this.mrt.MouseEnter += eventHandler2;
				}
			}
		}

		/// <summary>
		/// Wires the same tooltip pair as vho, so both picture boxes share one show and hide logic.
		/// </summary>
		internal virtual global::System.Windows.Forms.PictureBox M
		{
			get
			{
				global::System.Windows.Forms.PictureBox result;
				result = this.mrv;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = new global::System.EventHandler(this.HideTagTooltip);
				global::System.EventHandler eventHandler2 = new global::System.EventHandler(this.ShowTagTooltip);
				bool flag = this.mrv != null;
				if (flag)
				{
					this.mrv.MouseLeave -= eventHandler;
					this.mrv.MouseEnter -= eventHandler2;
				}
				this.mrv = value;
				flag = (this.mrv != null);
				if (flag)
				{
					this.mrv.MouseLeave += eventHandler;
					this.mrv.MouseEnter += eventHandler2;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Panel cI
		{
			get
			{
				global::System.Windows.Forms.Panel result;
				result = this.mrw;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mrw = value;
			}
		}

		/// <summary>
		/// Holds the LabelEx control behind the same synchronized plain setter as the labels.
		/// </summary>
		internal virtual global::EvviZo.LabelEx labelEx
		{
			get
			{
				global::EvviZo.LabelEx result;
				result = this.mrx;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mrx = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label c0
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mry;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mry = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label c3
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mrz;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mrz = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cJ
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.msa;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.msa = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cV
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.msb;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.msb = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cD
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.msc;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.msc = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cR
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.msd;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.msd = value;
			}
		}

		internal virtual global::System.Windows.Forms.Panel cY
		{
			get
			{
				global::System.Windows.Forms.Panel result;
				result = this.mse;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mse = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label c6
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.msf;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.msf = value;
			}
		}

		internal virtual global::System.Windows.Forms.Panel cn
		{
			get
			{
				global::System.Windows.Forms.Panel result;
				result = this.msh;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.msh = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cT
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.msi;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.msi = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cO
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.msj;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.msj = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cL
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.msk;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.msk = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cB
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.msl;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.msl = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cU
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.msm;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.msm = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label c5
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.msn;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.msn = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label co
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.mso;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.mso = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label cp
		{
			get
			{
				global::System.Windows.Forms.Label result;
				result = this.msp;
				return result;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this.msp = value;
			}
		}

		/// <summary>
		/// Runs once before the form type is first used and sets shared values that every instance
		/// reads. The bar sizes come in a large pair, 750 by 120, and a small pair, 500 by 80. The
		/// small bar is therefore two thirds of the large one in both dimensions.
		/// </summary>
		static FormConsultHistory()
		{
			FormConsultHistory.LargeBarWidth = 750;
			FormConsultHistory.LargeBarHeight = 120;
			FormConsultHistory.SmallBarWidth = 500;
			FormConsultHistory.SmallBarHeight = 80;
			// The style strings are fetched from kk during type initialization and cast to string.
			// If any of these calls throws, the type initializer fails, and every later use of
			// FormConsultHistory throws TypeInitializationException.
			FormConsultHistory.CriteriaBelowStyle = (string)global::g.kk.apnf();
			FormConsultHistory.CriteriaAboveStyle = (string)global::g.kk.apng();
			FormConsultHistory.NumberedCriteriaBelowStyle = (string)global::g.kk.apnh();
			FormConsultHistory.NumberedCriteriaAboveStyle = (string)global::g.kk.apni();
			// 11 is the standard Win32 message number for WM_SETREDRAW.
			FormConsultHistory.WM_SETREDRAW = 11;
			FormConsultHistory.mul = 12;
			FormConsultHistory.mur = 1;
			FormConsultHistory.muw = 5;
			FormConsultHistory.mux = 6;
			FormConsultHistory.DeleteColumn = 4;
			FormConsultHistory.EditColumn = 5;
			FormConsultHistory.mvs = 2;
			FormConsultHistory.mvt = 3;
			FormConsultHistory.mvu = 4;
			FormConsultHistory.mvv = 6;
			FormConsultHistory.mvw = 7;
			FormConsultHistory.mvx = 1;
			FormConsultHistory.mvy = 17;
			FormConsultHistory.LineHeight = 225;
			FormConsultHistory.NonZeroCountStyle = (string)global::g.kk.zkq();
		}

		private DialogVaccineAddEdit frm_vac_add
		{
			get
			{
				return this._frm_vac_add;
			}
			// The setter takes the instance lock like the control properties do, while the getter
			// reads the field without locking.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_vac_add = value;
			}
		}

		/// <summary>
		/// Has its own field, so the edit slot can point to a different DialogVaccineAddEdit
		/// instance from the one used for adding.
		/// </summary>
		private DialogVaccineAddEdit frm_vac_edit
		{
			get
			{
				return this._frm_vac_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_vac_edit = value;
			}
		}

		private DialogKyokenAddEdit frm_kyoken_edit
		{
			get
			{
				return this._frm_kyoken_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_kyoken_edit = value;
			}
		}

		private DialogFilariaAddEdit frm_fila_add
		{
			get
			{
				return this._frm_fila_add;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_fila_add = value;
			}
		}

		private DialogFilariaAddEdit frm_fila_edit
		{
			get
			{
				return this._frm_fila_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_fila_edit = value;
			}
		}

		private DialogNomiAddEdit frm_nomi_add
		{
			get
			{
				return this._frm_nomi_add;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_nomi_add = value;
			}
		}

		private DialogNomiAddEdit frm_nomi_edit
		{
			get
			{
				return this._frm_nomi_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_nomi_edit = value;
			}
		}

		private DialogFilariaExamAdd frm_filaria_exam_edit
		{
			get
			{
				return this._frm_filaria_exam_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_filaria_exam_edit = value;
			}
		}

		private DialogNekoExamAdd frm_neko_exam_add
		{
			get
			{
				return this._frm_neko_exam_add;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_neko_exam_add = value;
			}
		}

		private DialogNekoExamAdd frm_neko_exam_edit
		{
			get
			{
				return this._frm_neko_exam_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_neko_exam_edit = value;
			}
		}

		private DialogKensaAddEdit frm_kensa_addedit
		{
			get
			{
				return this._frm_kensa_addedit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_kensa_addedit = value;
			}
		}

		private DialogNyoExamAddEdit frm_nyo_exam_edit
		{
			get
			{
				return this._frm_nyo_exam_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_nyo_exam_edit = value;
			}
		}

		private DialogBenExamAddEdit frm_ben_exam_add
		{
			get
			{
				return this._frm_ben_exam_add;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_ben_exam_add = value;
			}
		}

		private DialogBenExamAddEdit frm_ben_exam_edit
		{
			get
			{
				return this._frm_ben_exam_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_ben_exam_edit = value;
			}
		}

		private DialogConsultCommentAddEdit frm_comment_add
		{
			get
			{
				return this._frm_comment_add;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_comment_add = value;
			}
		}

		private DialogConsultCommentAddEdit frm_comment_edit
		{
			get
			{
				return this._frm_comment_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_comment_edit = value;
			}
		}

		private DialogVitalAddEdit frm_vital_add
		{
			get
			{
				return this._frm_vital_add;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_vital_add = value;
			}
		}

		private DialogVitalAddEdit frm_vital_edit
		{
			get
			{
				return this._frm_vital_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._frm_vital_edit = value;
			}
		}

		/// <summary>
		/// Calls wse only while muc is false. Code that sets muc to true first can therefore change
		/// controls without running wse.
		/// </summary>
		private void sE(object sender, EventArgs e)
		{
			bool flag = !this.muc;
			if (flag)
			{
				this.wse();
			}
		}

		/// <summary>
		/// Applies one colour scheme to a C1FlexGrid. Fixed cells get colorB4 with white text and a
		/// darker border than body cells. Normal rows use colorG1 while alternate rows are white,
		/// which gives banded rows. The highlight uses colorG2 with black text.
		/// </summary>
		private void SetGridColors(global::C1.Win.C1FlexGrid.C1FlexGrid grid)
		{
			grid.Styles.Fixed.BackColor = global::w.ac.colorB4;
			grid.Styles.Fixed.ForeColor = Color.White;
			grid.Styles.Fixed.Border.Color = SystemColors.ControlDarkDark;
			grid.Styles.Normal.BackColor = global::w.ac.colorG1;
			grid.Styles.Normal.Border.Color = SystemColors.ControlDark;
			grid.Styles.Alternate.BackColor = Color.White;
			grid.Styles.Highlight.BackColor = global::w.ac.colorG2;
			grid.Styles.Highlight.ForeColor = Color.Black;
		}

		/// <summary>
		/// Asks ClinicSettings to detect changes to master data, then reloads through wqw only when
		/// the shared flag was set.
		/// </summary>
		private void wsg()
		{
			global::w.ClinicSettings.CheckMastersChanged();
			bool rsw = global::w.ClinicSettings.m_blnMastersChanged;
			if (rsw)
			{
				// The flag is cleared before wqw runs, so each detected change triggers one
				// reload. If wqw throws, the flag stays cleared and the same change is not picked
				// up by the next call.
				global::w.ClinicSettings.m_blnMastersChanged = false;
				this.wqw();
			}
		}

		/// <summary>
		/// Custom accessors keep the backing FormHidingEvent delegate consistent across threads.
		/// Each accessor reads the current delegate, builds a combined or reduced copy, and
		/// publishes it with Interlocked.CompareExchange. If another thread replaced the delegate
		/// in the meantime, the exchange returns a different value and the loop retries with it.
		/// </summary>
		public event FormConsultHistory.FormHidingEventHandler FormHiding
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				FormConsultHistory.FormHidingEventHandler formHidingEventHandler = this.FormHidingEvent;
				FormConsultHistory.FormHidingEventHandler formHidingEventHandler2;
				do
				{
					formHidingEventHandler2 = formHidingEventHandler;
					FormConsultHistory.FormHidingEventHandler value2 = (FormConsultHistory.FormHidingEventHandler)Delegate.Combine(formHidingEventHandler2, value);
					formHidingEventHandler = Interlocked.CompareExchange<FormConsultHistory.FormHidingEventHandler>(ref this.FormHidingEvent, value2, formHidingEventHandler2);
				}
				while (formHidingEventHandler != formHidingEventHandler2);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				FormConsultHistory.FormHidingEventHandler formHidingEventHandler = this.FormHidingEvent;
				FormConsultHistory.FormHidingEventHandler formHidingEventHandler2;
				do
				{
					formHidingEventHandler2 = formHidingEventHandler;
					// Delegate.Remove returns null once the last handler is gone, which leaves the
					// event empty; removing a handler that was never added leaves the list
					// unchanged.
					FormConsultHistory.FormHidingEventHandler value2 = (FormConsultHistory.FormHidingEventHandler)Delegate.Remove(formHidingEventHandler2, value);
					formHidingEventHandler = Interlocked.CompareExchange<FormConsultHistory.FormHidingEventHandler>(ref this.FormHidingEvent, value2, formHidingEventHandler2);
				}
				while (formHidingEventHandler != formHidingEventHandler2);
			}
		}

		private void OnFormHiding(object sender, EventArgs e)
		{
			// The delegate is copied to a local before the null test, so a handler removed on
			// another thread between the test and the call cannot make the invocation hit null.
			FormConsultHistory.FormHidingEventHandler formHidingEventHandler = this.FormHidingEvent;
			bool flag = formHidingEventHandler != null;
			if (flag)
			{
				formHidingEventHandler(RuntimeHelpers.GetObjectValue(sender), e);
			}
		}

		/// <summary>
		/// Before the docking tab's selection changes, either hides the caret through
		/// HideCaretOnLeave when xhh reports true, or else runs BeforeModeChange. The event
		/// arguments are not touched, so this handler never cancels the change.
		/// </summary>
		private void C1DockingTab1_SelectedIndexChanging(object sender, global::C1.Win.C1Command.SelectedIndexChangingEventArgs e)
		{
			bool flag = global::w.EtcFunction.xhh();
			if (flag)
			{
				global::w.EtcFunction.HideCaretOnLeave(this);
			}
			else
			{
				global::w.EtcFunction.BeforeModeChange();
			}
		}

		/// <summary>
		/// Sets each tab's measured width to 84 scaled by APPSIZE. Math.Round uses banker's
		/// rounding, so with APPSIZE 1.125 the product 94.5 becomes 94, and with 1.25 it is 105.
		/// The checked cast throws OverflowException if the scaled value exceeds the int range.
		/// </summary>
		private void SetTabWidth(object sender, global::C1.Win.C1Command.MeasureTabEventArgs e)
		{
			e.Width = checked((int)Math.Round((double)(84f * MDIParentStart.APPSIZE)));
		}

		/// <summary>
		/// Returns true when the consult history table has at least one row for CurrentKarte.w on
		/// targetDate, found by filling a DataTable from a concatenated query. Any exception is
		/// shown in a message box and the method returns false, so callers cannot tell an error
		/// from an empty result.
		/// </summary>
		private bool ConsultHistoryExists(string targetDate)
		{
			bool result = false;
			try
			{
				// A null targetDate becomes an empty string, and each single quote is doubled so
				// the date text stays inside its quoted SQL literal. The one-element array indexed
				// at 0 yields just the query string.
				SqlDataAdapter sqlDataAdapter = new SqlDataAdapter(new string[]
				{
					(string)global::g.kk.apmk() + global::w.ac.TBL_CONSULT_HISTORY + (string)global::g.kk.ypz() + Conversions.ToString(this.CurrentKarte.w) + (string)global::g.kk.amzw() + (targetDate ?? string.Empty).Replace("'", "''") + (string)global::g.kk.ydw()
				}[0], global::w.ac.ConnectionString1);
				DataTable dataTable = new DataTable();
				// Fill opens the adapter's own connection, built from ConnectionString1, and
				// closes it again when it is done.
				sqlDataAdapter.Fill(dataTable);
				// Only the row count matters; zero rows means no history on that date.
				bool flag = dataTable.Rows.Count == 0;
				if (flag)
				{
					result = false;
				}
				else
				{
					result = true;
				}
			}
			catch (Exception exception)
			{
				// SetProjectError records the exception for the VB Err object, and
				// ClearProjectError resets it after the message is shown, matching VB Catch
				// semantics.
				ProjectData.SetProjectError(exception);
				Exception ex = exception;
				MessageBox.Show(ex.Message);
				ProjectData.ClearProjectError();
			}
			return result;
		}

		/// <summary>
		/// Passes pet_id and target_date to ExistsConsultHistory and returns its answer unchanged.
		/// Unlike ConsultHistoryExists, it takes the id as an argument instead of reading
		/// CurrentKarte.
		/// </summary>
		public bool IsExistConsultHistory(int pet_id, string target_date)
		{
			return this.ExistsConsultHistory(pet_id, target_date);
		}

		/// <summary>
		/// Checks whether the consult history row for CurrentKarte.w on targetDate lists an item
		/// containing searchText. The query is built the same way as in ConsultHistoryExists, with
		/// a different leading fragment from kk.
		/// </summary>
		private bool HasConsultItemOn(string searchText, string targetDate)
		{
			bool result = false;
			try
			{
				SqlDataAdapter sqlDataAdapter = new SqlDataAdapter(new string[]
				{
					(string)global::g.kk.anwm() + global::w.ac.TBL_CONSULT_HISTORY + (string)global::g.kk.ypz() + Conversions.ToString(this.CurrentKarte.w) + (string)global::g.kk.amzw() + (targetDate ?? string.Empty).Replace("'", "''") + (string)global::g.kk.ydw()
				}[0], global::w.ac.ConnectionString1);
				// The inner try/finally disposes the adapter whether the lookup succeeds or
				// throws. The outer catch then reports the error, and the method returns false.
				try
				{
					DataTable dataTable = new DataTable();
					sqlDataAdapter.Fill(dataTable);
					bool flag = dataTable.Rows.Count == 0;
					if (flag)
					{
						result = false;
					}
					else
					{
						// A DBNull or empty value in the item column also answers false, before
						// any splitting happens. Only the first row is examined, even if the query
						// returns several.
						bool flag2 = Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataTable.Rows[0][(string)global::g.kk.anwo()])) || Operators.CompareString(Conversions.ToString(dataTable.Rows[0][(string)global::g.kk.anwo()]), "", false) == 0;
						if (flag2)
						{
							result = false;
						}
						else
						{
							// Splits the column on the kk.ypl separator with no limit (-1) and
							// binary, case-sensitive matching of the separator. Every piece is
							// kept, including empty ones between adjacent separators.
							List<string> list = new List<string>(Strings.Split(Conversions.ToString(dataTable.Rows[0][(string)global::g.kk.anwo()]), (string)global::g.kk.ypl(), -1, Microsoft.VisualBasic.CompareMethod.Binary));
							for (int i = 0; i <= list.Count - 1; i++)
							{
								// Matching is a case-sensitive substring test, not equality. With
								// pieces "abc" and "xyz", searchText "bc" returns true at the
								// first piece and the loop stops. An empty searchText matches the
								// first piece. A null searchText makes Contains throw, which the
								// outer catch turns into a message and a false result.
								bool flag3 = list[i].Contains(searchText);
								if (flag3)
								{
									result = true;
									break;
								}
							}
						}
					}
				}
				finally
				{
					IDisposable disposable = sqlDataAdapter as IDisposable;
					if (disposable != null)
					{
						disposable.Dispose();
					}
				}
			}
			catch (Exception exception)
			{
				ProjectData.SetProjectError(exception);
				Exception ex = exception;
				MessageBox.Show(ex.Message);
				ProjectData.ClearProjectError();
			}
			return result;
		}

		/// <summary>
		/// Backing fields for the dialog properties; each stays null until its property is
		/// assigned.
		/// </summary>
		private DialogVaccineAddEdit _frm_vac_add;

		private DialogVaccineAddEdit _frm_vac_edit;

		private DialogKyokenAddEdit _frm_kyoken_edit;

		private DialogFilariaAddEdit _frm_fila_add;

		private DialogFilariaAddEdit _frm_fila_edit;

		private DialogNomiAddEdit _frm_nomi_add;

		private DialogNomiAddEdit _frm_nomi_edit;

		private DialogFilariaExamAdd _frm_filaria_exam_edit;

		private DialogNekoExamAdd _frm_neko_exam_add;

		private DialogNekoExamAdd _frm_neko_exam_edit;

		private DialogKensaAddEdit _frm_kensa_addedit;

		private DialogNyoExamAddEdit _frm_nyo_exam_edit;

		private DialogBenExamAddEdit _frm_ben_exam_add;

		private DialogBenExamAddEdit _frm_ben_exam_edit;

		private DialogConsultCommentAddEdit _frm_comment_add;

		private DialogConsultCommentAddEdit _frm_comment_edit;

		private DialogVitalAddEdit _frm_vital_add;

		private DialogVitalAddEdit _frm_vital_edit;
	}
}
