/*
 * Lays out a calendar grid of 6 rows by 7 weekday columns of day panels, with weekday headings and
 * month buttons.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class UserCtrlCalendarLarge
    {
        /// <summary>
        /// Panel pnl_days_RC sits at x = 169×C, y = 89 + 89×R; for example, pnl_days_23 is at (507,
        /// 267).
        /// </summary>
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this._SelectedLabel = new LabelCalendar();
            this.lbl_header = new LabelEx();
            this.pnl_days_56 = new PanelEx();
            this.LabelEx21 = new LabelEx();
            this.pnl_days_46 = new PanelEx();
            this.LabelEx49 = new LabelEx();
            this.pnl_days_36 = new PanelEx();
            this.LabelEx42 = new LabelEx();
            this.pnl_days_26 = new PanelEx();
            this.LabelEx35 = new LabelEx();
            this.pnl_days_55 = new PanelEx();
            this.LabelEx20 = new LabelEx();
            this.pnl_days_16 = new PanelEx();
            this.LabelEx28 = new LabelEx();
            this.pnl_days_45 = new PanelEx();
            this.LabelEx48 = new LabelEx();
            this.pnl_days_06 = new PanelEx();
            this.Label8 = new System.Windows.Forms.Label();
            this.pnl_days_54 = new PanelEx();
            this.LabelEx19 = new LabelEx();
            this.pnl_days_35 = new PanelEx();
            this.LabelEx41 = new LabelEx();
            this.lbl_sat = new LabelEx();
            this.pnl_days_44 = new PanelEx();
            this.LabelEx47 = new LabelEx();
            this.pnl_days_53 = new PanelEx();
            this.LabelEx18 = new LabelEx();
            this.pnl_days_25 = new PanelEx();
            this.LabelEx34 = new LabelEx();
            this.pnl_days_05 = new PanelEx();
            this.Label7 = new System.Windows.Forms.Label();
            this.pnl_days_34 = new PanelEx();
            this.LabelEx40 = new LabelEx();
            this.pnl_days_52 = new PanelEx();
            this.LabelEx17 = new LabelEx();
            this.pnl_days_43 = new PanelEx();
            this.pnl_days_15 = new PanelEx();
            this.LabelEx27 = new LabelEx();
            this.lbl_fri = new LabelEx();
            this.pnl_days_51 = new PanelEx();
            this.pnl_days_24 = new PanelEx();
            this.LabelEx33 = new LabelEx();
            this.pnl_days_50 = new PanelEx();
            this.LabelEx15 = new LabelEx();
            this.pnl_days_42 = new PanelEx();
            this.pnl_days_33 = new PanelEx();
            this.LabelEx39 = new LabelEx();
            this.pnl_days_04 = new PanelEx();
            this.Label6 = new System.Windows.Forms.Label();
            this.lbl_thu = new LabelEx();
            this.pnl_days_41 = new PanelEx();
            this.LabelEx44 = new LabelEx();
            this.pnl_days_14 = new PanelEx();
            this.LabelEx26 = new LabelEx();
            this.pnl_days_40 = new PanelEx();
            this.LabelEx43 = new LabelEx();
            this.pnl_days_32 = new PanelEx();
            this.LabelEx38 = new LabelEx();
            this.pnl_days_23 = new PanelEx();
            this.LabelEx32 = new LabelEx();
            this.pnl_days_03 = new PanelEx();
            this.Label5 = new System.Windows.Forms.Label();
            this.lbl_wed = new LabelEx();
            this.pnl_days_31 = new PanelEx();
            this.LabelEx37 = new LabelEx();
            this.pnl_days_02 = new PanelEx();
            this.Label4 = new System.Windows.Forms.Label();
            this.pnl_days_30 = new PanelEx();
            this.LabelEx36 = new LabelEx();
            this.pnl_days_22 = new PanelEx();
            this.LabelEx31 = new LabelEx();
            this.pnl_days_13 = new PanelEx();
            this.LabelEx25 = new LabelEx();
            this.lbl_tue = new LabelEx();
            this.pnl_days_21 = new PanelEx();
            this.LabelEx30 = new LabelEx();
            this.lbl_mon = new LabelEx();
            this.pnl_days_20 = new PanelEx();
            this.LabelEx29 = new LabelEx();
            this.pnl_days_12 = new PanelEx();
            this.LabelEx24 = new LabelEx();
            this.pnl_days_00 = new PanelEx();
            this.Label2 = new System.Windows.Forms.Label();
            this.lbl_sun = new LabelEx();
            this.pnl_days_10 = new PanelEx();
            this.LabelEx22 = new LabelEx();
            this.pnl_days_11 = new PanelEx();
            this.LabelEx23 = new LabelEx();
            this.LabelEx46 = new LabelEx();
            this.LabelEx16 = new LabelEx();
            this.LabelEx45 = new LabelEx();
            this.pnl_days_01 = new PanelEx();
            this.Label3 = new System.Windows.Forms.Label();
            this.C1SuperTooltip1 = new C1.Win.C1SuperTooltip.C1SuperTooltip(this.components);
            this.btn_prevmonth = new System.Windows.Forms.Button();
            this.btn_nextmonth = new System.Windows.Forms.Button();
            this.btn_today = new System.Windows.Forms.Button();
            this.Timer1 = new System.Windows.Forms.Timer(this.components);
            this.lblSelected_Day = new LabelCalendar();
            this._cals_cells_needs_init = new System.Windows.Forms.Button();
            this._RepeatButton = new System.Windows.Forms.Button();
            this.pnl_days_56.SuspendLayout();
            this.pnl_days_46.SuspendLayout();
            this.pnl_days_36.SuspendLayout();
            this.pnl_days_26.SuspendLayout();
            this.pnl_days_55.SuspendLayout();
            this.pnl_days_16.SuspendLayout();
            this.pnl_days_45.SuspendLayout();
            this.pnl_days_06.SuspendLayout();
            this.pnl_days_54.SuspendLayout();
            this.pnl_days_35.SuspendLayout();
            this.pnl_days_44.SuspendLayout();
            this.pnl_days_53.SuspendLayout();
            this.pnl_days_25.SuspendLayout();
            this.pnl_days_05.SuspendLayout();
            this.pnl_days_34.SuspendLayout();
            this.pnl_days_52.SuspendLayout();
            this.pnl_days_43.SuspendLayout();
            this.pnl_days_15.SuspendLayout();
            this.pnl_days_51.SuspendLayout();
            this.pnl_days_24.SuspendLayout();
            this.pnl_days_50.SuspendLayout();
            this.pnl_days_42.SuspendLayout();
            this.pnl_days_33.SuspendLayout();
            this.pnl_days_04.SuspendLayout();
            this.pnl_days_41.SuspendLayout();
            this.pnl_days_14.SuspendLayout();
            this.pnl_days_40.SuspendLayout();
            this.pnl_days_32.SuspendLayout();
            this.pnl_days_23.SuspendLayout();
            this.pnl_days_03.SuspendLayout();
            this.pnl_days_31.SuspendLayout();
            this.pnl_days_02.SuspendLayout();
            this.pnl_days_30.SuspendLayout();
            this.pnl_days_22.SuspendLayout();
            this.pnl_days_13.SuspendLayout();
            this.pnl_days_21.SuspendLayout();
            this.pnl_days_20.SuspendLayout();
            this.pnl_days_12.SuspendLayout();
            this.pnl_days_00.SuspendLayout();
            this.pnl_days_10.SuspendLayout();
            this.pnl_days_11.SuspendLayout();
            this.pnl_days_01.SuspendLayout();
            this.SuspendLayout();
            //
            // SelectedLabel
            //
            this._SelectedLabel.Location = new System.Drawing.Point(8, 8);
            this._SelectedLabel.Name = "SelectedLabel";
            this._SelectedLabel.Size = new System.Drawing.Size(120, 80);
            //
            // lbl_header
            //
            this.lbl_header.Location = new System.Drawing.Point(0, 0);
            this.lbl_header.Name = "lbl_header";
            this.lbl_header.Size = new System.Drawing.Size(1183, 30);
            this.lbl_header.Text = "";
            //
            // pnl_days_56
            //
            this.pnl_days_56.Location = new System.Drawing.Point(1014, 534);
            this.pnl_days_56.Name = "pnl_days_56";
            this.pnl_days_56.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx21
            //
            this.LabelEx21.Location = new System.Drawing.Point(726, 8);
            this.LabelEx21.Name = "LabelEx21";
            this.LabelEx21.Size = new System.Drawing.Size(120, 20);
            this.LabelEx21.Text = "";
            //
            // pnl_days_46
            //
            this.pnl_days_46.Location = new System.Drawing.Point(1014, 445);
            this.pnl_days_46.Name = "pnl_days_46";
            this.pnl_days_46.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx49
            //
            this.LabelEx49.Location = new System.Drawing.Point(474, 94);
            this.LabelEx49.Name = "LabelEx49";
            this.LabelEx49.Size = new System.Drawing.Size(120, 20);
            this.LabelEx49.Text = "";
            //
            // pnl_days_36
            //
            this.pnl_days_36.Location = new System.Drawing.Point(1014, 356);
            this.pnl_days_36.Name = "pnl_days_36";
            this.pnl_days_36.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx42
            //
            this.LabelEx42.Location = new System.Drawing.Point(474, 140);
            this.LabelEx42.Name = "LabelEx42";
            this.LabelEx42.Size = new System.Drawing.Size(120, 20);
            this.LabelEx42.Text = "";
            //
            // pnl_days_26
            //
            this.pnl_days_26.Location = new System.Drawing.Point(1014, 267);
            this.pnl_days_26.Name = "pnl_days_26";
            this.pnl_days_26.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx35
            //
            this.LabelEx35.Location = new System.Drawing.Point(474, 186);
            this.LabelEx35.Name = "LabelEx35";
            this.LabelEx35.Size = new System.Drawing.Size(120, 20);
            this.LabelEx35.Text = "";
            //
            // pnl_days_55
            //
            this.pnl_days_55.Location = new System.Drawing.Point(845, 534);
            this.pnl_days_55.Name = "pnl_days_55";
            this.pnl_days_55.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx20
            //
            this.LabelEx20.Location = new System.Drawing.Point(474, 232);
            this.LabelEx20.Name = "LabelEx20";
            this.LabelEx20.Size = new System.Drawing.Size(120, 20);
            this.LabelEx20.Text = "";
            //
            // pnl_days_16
            //
            this.pnl_days_16.Location = new System.Drawing.Point(1014, 178);
            this.pnl_days_16.Name = "pnl_days_16";
            this.pnl_days_16.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx28
            //
            this.LabelEx28.Location = new System.Drawing.Point(474, 278);
            this.LabelEx28.Name = "LabelEx28";
            this.LabelEx28.Size = new System.Drawing.Size(120, 20);
            this.LabelEx28.Text = "";
            //
            // pnl_days_45
            //
            this.pnl_days_45.Location = new System.Drawing.Point(845, 445);
            this.pnl_days_45.Name = "pnl_days_45";
            this.pnl_days_45.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx48
            //
            this.LabelEx48.Location = new System.Drawing.Point(474, 324);
            this.LabelEx48.Name = "LabelEx48";
            this.LabelEx48.Size = new System.Drawing.Size(120, 20);
            this.LabelEx48.Text = "";
            //
            // pnl_days_06
            //
            this.pnl_days_06.Location = new System.Drawing.Point(1014, 89);
            this.pnl_days_06.Name = "pnl_days_06";
            this.pnl_days_06.Size = new System.Drawing.Size(170, 90);
            //
            // Label8
            //
            this.Label8.Location = new System.Drawing.Point(474, 370);
            this.Label8.Name = "Label8";
            this.Label8.Size = new System.Drawing.Size(120, 20);
            this.Label8.Text = "";
            //
            // pnl_days_54
            //
            this.pnl_days_54.Location = new System.Drawing.Point(676, 534);
            this.pnl_days_54.Name = "pnl_days_54";
            this.pnl_days_54.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx19
            //
            this.LabelEx19.Location = new System.Drawing.Point(474, 416);
            this.LabelEx19.Name = "LabelEx19";
            this.LabelEx19.Size = new System.Drawing.Size(120, 20);
            this.LabelEx19.Text = "";
            //
            // pnl_days_35
            //
            this.pnl_days_35.Location = new System.Drawing.Point(845, 356);
            this.pnl_days_35.Name = "pnl_days_35";
            this.pnl_days_35.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx41
            //
            this.LabelEx41.Location = new System.Drawing.Point(474, 462);
            this.LabelEx41.Name = "LabelEx41";
            this.LabelEx41.Size = new System.Drawing.Size(120, 20);
            this.LabelEx41.Text = "";
            //
            // lbl_sat
            //
            this.lbl_sat.Location = new System.Drawing.Point(1014, 60);
            this.lbl_sat.Name = "lbl_sat";
            this.lbl_sat.Size = new System.Drawing.Size(170, 29);
            this.lbl_sat.Text = "土";
            //
            // pnl_days_44
            //
            this.pnl_days_44.Location = new System.Drawing.Point(676, 445);
            this.pnl_days_44.Name = "pnl_days_44";
            this.pnl_days_44.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx47
            //
            this.LabelEx47.Location = new System.Drawing.Point(474, 508);
            this.LabelEx47.Name = "LabelEx47";
            this.LabelEx47.Size = new System.Drawing.Size(120, 20);
            this.LabelEx47.Text = "";
            //
            // pnl_days_53
            //
            this.pnl_days_53.Location = new System.Drawing.Point(507, 534);
            this.pnl_days_53.Name = "pnl_days_53";
            this.pnl_days_53.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx18
            //
            this.LabelEx18.Location = new System.Drawing.Point(474, 554);
            this.LabelEx18.Name = "LabelEx18";
            this.LabelEx18.Size = new System.Drawing.Size(120, 20);
            this.LabelEx18.Text = "";
            //
            // pnl_days_25
            //
            this.pnl_days_25.Location = new System.Drawing.Point(845, 267);
            this.pnl_days_25.Name = "pnl_days_25";
            this.pnl_days_25.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx34
            //
            this.LabelEx34.Location = new System.Drawing.Point(474, 600);
            this.LabelEx34.Name = "LabelEx34";
            this.LabelEx34.Size = new System.Drawing.Size(120, 20);
            this.LabelEx34.Text = "";
            //
            // pnl_days_05
            //
            this.pnl_days_05.Location = new System.Drawing.Point(845, 89);
            this.pnl_days_05.Name = "pnl_days_05";
            this.pnl_days_05.Size = new System.Drawing.Size(170, 90);
            //
            // Label7
            //
            this.Label7.Location = new System.Drawing.Point(474, 646);
            this.Label7.Name = "Label7";
            this.Label7.Size = new System.Drawing.Size(120, 20);
            this.Label7.Text = "";
            //
            // pnl_days_34
            //
            this.pnl_days_34.Location = new System.Drawing.Point(676, 356);
            this.pnl_days_34.Name = "pnl_days_34";
            this.pnl_days_34.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx40
            //
            this.LabelEx40.Location = new System.Drawing.Point(474, 692);
            this.LabelEx40.Name = "LabelEx40";
            this.LabelEx40.Size = new System.Drawing.Size(120, 20);
            this.LabelEx40.Text = "";
            //
            // pnl_days_52
            //
            this.pnl_days_52.Location = new System.Drawing.Point(338, 534);
            this.pnl_days_52.Name = "pnl_days_52";
            this.pnl_days_52.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx17
            //
            this.LabelEx17.Location = new System.Drawing.Point(474, 738);
            this.LabelEx17.Name = "LabelEx17";
            this.LabelEx17.Size = new System.Drawing.Size(120, 20);
            this.LabelEx17.Text = "";
            //
            // pnl_days_43
            //
            this.pnl_days_43.Location = new System.Drawing.Point(507, 445);
            this.pnl_days_43.Name = "pnl_days_43";
            this.pnl_days_43.Size = new System.Drawing.Size(170, 90);
            //
            // pnl_days_15
            //
            this.pnl_days_15.Location = new System.Drawing.Point(845, 178);
            this.pnl_days_15.Name = "pnl_days_15";
            this.pnl_days_15.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx27
            //
            this.LabelEx27.Location = new System.Drawing.Point(8, 830);
            this.LabelEx27.Name = "LabelEx27";
            this.LabelEx27.Size = new System.Drawing.Size(120, 20);
            this.LabelEx27.Text = "";
            //
            // lbl_fri
            //
            this.lbl_fri.Location = new System.Drawing.Point(845, 60);
            this.lbl_fri.Name = "lbl_fri";
            this.lbl_fri.Size = new System.Drawing.Size(170, 29);
            this.lbl_fri.Text = "金";
            //
            // pnl_days_51
            //
            this.pnl_days_51.Location = new System.Drawing.Point(169, 534);
            this.pnl_days_51.Name = "pnl_days_51";
            this.pnl_days_51.Size = new System.Drawing.Size(170, 90);
            //
            // pnl_days_24
            //
            this.pnl_days_24.Location = new System.Drawing.Point(676, 267);
            this.pnl_days_24.Name = "pnl_days_24";
            this.pnl_days_24.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx33
            //
            this.LabelEx33.Location = new System.Drawing.Point(474, 876);
            this.LabelEx33.Name = "LabelEx33";
            this.LabelEx33.Size = new System.Drawing.Size(120, 20);
            this.LabelEx33.Text = "";
            //
            // pnl_days_50
            //
            this.pnl_days_50.Location = new System.Drawing.Point(0, 534);
            this.pnl_days_50.Name = "pnl_days_50";
            this.pnl_days_50.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx15
            //
            this.LabelEx15.Location = new System.Drawing.Point(474, 922);
            this.LabelEx15.Name = "LabelEx15";
            this.LabelEx15.Size = new System.Drawing.Size(120, 20);
            this.LabelEx15.Text = "";
            //
            // pnl_days_42
            //
            this.pnl_days_42.Location = new System.Drawing.Point(338, 445);
            this.pnl_days_42.Name = "pnl_days_42";
            this.pnl_days_42.Size = new System.Drawing.Size(170, 90);
            //
            // pnl_days_33
            //
            this.pnl_days_33.Location = new System.Drawing.Point(507, 356);
            this.pnl_days_33.Name = "pnl_days_33";
            this.pnl_days_33.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx39
            //
            this.LabelEx39.Location = new System.Drawing.Point(8, 1014);
            this.LabelEx39.Name = "LabelEx39";
            this.LabelEx39.Size = new System.Drawing.Size(120, 20);
            this.LabelEx39.Text = "";
            //
            // pnl_days_04
            //
            this.pnl_days_04.Location = new System.Drawing.Point(676, 89);
            this.pnl_days_04.Name = "pnl_days_04";
            this.pnl_days_04.Size = new System.Drawing.Size(170, 90);
            //
            // Label6
            //
            this.Label6.Location = new System.Drawing.Point(600, 1014);
            this.Label6.Name = "Label6";
            this.Label6.Size = new System.Drawing.Size(120, 20);
            this.Label6.Text = "";
            //
            // lbl_thu
            //
            this.lbl_thu.Location = new System.Drawing.Point(676, 60);
            this.lbl_thu.Name = "lbl_thu";
            this.lbl_thu.Size = new System.Drawing.Size(170, 29);
            this.lbl_thu.Text = "木";
            //
            // pnl_days_41
            //
            this.pnl_days_41.Location = new System.Drawing.Point(169, 445);
            this.pnl_days_41.Name = "pnl_days_41";
            this.pnl_days_41.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx44
            //
            this.LabelEx44.Location = new System.Drawing.Point(474, 1060);
            this.LabelEx44.Name = "LabelEx44";
            this.LabelEx44.Size = new System.Drawing.Size(120, 20);
            this.LabelEx44.Text = "";
            //
            // pnl_days_14
            //
            this.pnl_days_14.Location = new System.Drawing.Point(676, 178);
            this.pnl_days_14.Name = "pnl_days_14";
            this.pnl_days_14.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx26
            //
            this.LabelEx26.Location = new System.Drawing.Point(474, 1106);
            this.LabelEx26.Name = "LabelEx26";
            this.LabelEx26.Size = new System.Drawing.Size(120, 20);
            this.LabelEx26.Text = "";
            //
            // pnl_days_40
            //
            this.pnl_days_40.Location = new System.Drawing.Point(0, 445);
            this.pnl_days_40.Name = "pnl_days_40";
            this.pnl_days_40.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx43
            //
            this.LabelEx43.Location = new System.Drawing.Point(474, 1152);
            this.LabelEx43.Name = "LabelEx43";
            this.LabelEx43.Size = new System.Drawing.Size(120, 20);
            this.LabelEx43.Text = "";
            //
            // pnl_days_32
            //
            this.pnl_days_32.Location = new System.Drawing.Point(338, 356);
            this.pnl_days_32.Name = "pnl_days_32";
            this.pnl_days_32.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx38
            //
            this.LabelEx38.Location = new System.Drawing.Point(474, 1198);
            this.LabelEx38.Name = "LabelEx38";
            this.LabelEx38.Size = new System.Drawing.Size(120, 20);
            this.LabelEx38.Text = "";
            //
            // pnl_days_23
            //
            this.pnl_days_23.Location = new System.Drawing.Point(507, 267);
            this.pnl_days_23.Name = "pnl_days_23";
            this.pnl_days_23.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx32
            //
            this.LabelEx32.Location = new System.Drawing.Point(474, 1244);
            this.LabelEx32.Name = "LabelEx32";
            this.LabelEx32.Size = new System.Drawing.Size(120, 20);
            this.LabelEx32.Text = "";
            //
            // pnl_days_03
            //
            this.pnl_days_03.Location = new System.Drawing.Point(507, 89);
            this.pnl_days_03.Name = "pnl_days_03";
            this.pnl_days_03.Size = new System.Drawing.Size(170, 90);
            //
            // Label5
            //
            this.Label5.Location = new System.Drawing.Point(474, 1290);
            this.Label5.Name = "Label5";
            this.Label5.Size = new System.Drawing.Size(120, 20);
            this.Label5.Text = "";
            //
            // lbl_wed
            //
            this.lbl_wed.Location = new System.Drawing.Point(507, 60);
            this.lbl_wed.Name = "lbl_wed";
            this.lbl_wed.Size = new System.Drawing.Size(170, 29);
            this.lbl_wed.Text = "水";
            //
            // pnl_days_31
            //
            this.pnl_days_31.Location = new System.Drawing.Point(169, 356);
            this.pnl_days_31.Name = "pnl_days_31";
            this.pnl_days_31.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx37
            //
            this.LabelEx37.Location = new System.Drawing.Point(474, 1336);
            this.LabelEx37.Name = "LabelEx37";
            this.LabelEx37.Size = new System.Drawing.Size(120, 20);
            this.LabelEx37.Text = "";
            //
            // pnl_days_02
            //
            this.pnl_days_02.Location = new System.Drawing.Point(338, 89);
            this.pnl_days_02.Name = "pnl_days_02";
            this.pnl_days_02.Size = new System.Drawing.Size(170, 90);
            //
            // Label4
            //
            this.Label4.Location = new System.Drawing.Point(474, 1382);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(120, 20);
            this.Label4.Text = "";
            //
            // pnl_days_30
            //
            this.pnl_days_30.Location = new System.Drawing.Point(0, 356);
            this.pnl_days_30.Name = "pnl_days_30";
            this.pnl_days_30.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx36
            //
            this.LabelEx36.Location = new System.Drawing.Point(474, 1428);
            this.LabelEx36.Name = "LabelEx36";
            this.LabelEx36.Size = new System.Drawing.Size(120, 20);
            this.LabelEx36.Text = "";
            //
            // pnl_days_22
            //
            this.pnl_days_22.Location = new System.Drawing.Point(338, 267);
            this.pnl_days_22.Name = "pnl_days_22";
            this.pnl_days_22.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx31
            //
            this.LabelEx31.Location = new System.Drawing.Point(474, 1474);
            this.LabelEx31.Name = "LabelEx31";
            this.LabelEx31.Size = new System.Drawing.Size(120, 20);
            this.LabelEx31.Text = "";
            //
            // pnl_days_13
            //
            this.pnl_days_13.Location = new System.Drawing.Point(507, 178);
            this.pnl_days_13.Name = "pnl_days_13";
            this.pnl_days_13.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx25
            //
            this.LabelEx25.Location = new System.Drawing.Point(474, 1520);
            this.LabelEx25.Name = "LabelEx25";
            this.LabelEx25.Size = new System.Drawing.Size(120, 20);
            this.LabelEx25.Text = "";
            //
            // lbl_tue
            //
            this.lbl_tue.Location = new System.Drawing.Point(338, 60);
            this.lbl_tue.Name = "lbl_tue";
            this.lbl_tue.Size = new System.Drawing.Size(170, 29);
            this.lbl_tue.Text = "火";
            //
            // pnl_days_21
            //
            this.pnl_days_21.Location = new System.Drawing.Point(169, 267);
            this.pnl_days_21.Name = "pnl_days_21";
            this.pnl_days_21.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx30
            //
            this.LabelEx30.Location = new System.Drawing.Point(474, 1566);
            this.LabelEx30.Name = "LabelEx30";
            this.LabelEx30.Size = new System.Drawing.Size(120, 20);
            this.LabelEx30.Text = "";
            //
            // lbl_mon
            //
            this.lbl_mon.Location = new System.Drawing.Point(169, 60);
            this.lbl_mon.Name = "lbl_mon";
            this.lbl_mon.Size = new System.Drawing.Size(170, 29);
            this.lbl_mon.Text = "月";
            //
            // pnl_days_20
            //
            this.pnl_days_20.Location = new System.Drawing.Point(0, 267);
            this.pnl_days_20.Name = "pnl_days_20";
            this.pnl_days_20.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx29
            //
            this.LabelEx29.Location = new System.Drawing.Point(474, 1612);
            this.LabelEx29.Name = "LabelEx29";
            this.LabelEx29.Size = new System.Drawing.Size(120, 20);
            this.LabelEx29.Text = "";
            //
            // pnl_days_12
            //
            this.pnl_days_12.Location = new System.Drawing.Point(338, 178);
            this.pnl_days_12.Name = "pnl_days_12";
            this.pnl_days_12.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx24
            //
            this.LabelEx24.Location = new System.Drawing.Point(474, 1658);
            this.LabelEx24.Name = "LabelEx24";
            this.LabelEx24.Size = new System.Drawing.Size(120, 20);
            this.LabelEx24.Text = "";
            //
            // pnl_days_00
            //
            this.pnl_days_00.Location = new System.Drawing.Point(0, 89);
            this.pnl_days_00.Name = "pnl_days_00";
            this.pnl_days_00.Size = new System.Drawing.Size(170, 90);
            //
            // Label2
            //
            this.Label2.Location = new System.Drawing.Point(474, 1704);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(120, 20);
            this.Label2.Text = "";
            //
            // lbl_sun
            //
            this.lbl_sun.Location = new System.Drawing.Point(0, 60);
            this.lbl_sun.Name = "lbl_sun";
            this.lbl_sun.Size = new System.Drawing.Size(170, 29);
            this.lbl_sun.Text = "日";
            //
            // pnl_days_10
            //
            this.pnl_days_10.Location = new System.Drawing.Point(0, 178);
            this.pnl_days_10.Name = "pnl_days_10";
            this.pnl_days_10.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx22
            //
            this.LabelEx22.Location = new System.Drawing.Point(474, 1750);
            this.LabelEx22.Name = "LabelEx22";
            this.LabelEx22.Size = new System.Drawing.Size(120, 20);
            this.LabelEx22.Text = "";
            //
            // pnl_days_11
            //
            this.pnl_days_11.Location = new System.Drawing.Point(169, 178);
            this.pnl_days_11.Name = "pnl_days_11";
            this.pnl_days_11.Size = new System.Drawing.Size(170, 90);
            //
            // LabelEx23
            //
            this.LabelEx23.Location = new System.Drawing.Point(474, 1796);
            this.LabelEx23.Name = "LabelEx23";
            this.LabelEx23.Size = new System.Drawing.Size(120, 20);
            this.LabelEx23.Text = "";
            //
            // LabelEx46
            //
            this.LabelEx46.Location = new System.Drawing.Point(600, 1796);
            this.LabelEx46.Name = "LabelEx46";
            this.LabelEx46.Size = new System.Drawing.Size(120, 20);
            this.LabelEx46.Text = "";
            //
            // LabelEx16
            //
            this.LabelEx16.Location = new System.Drawing.Point(726, 1796);
            this.LabelEx16.Name = "LabelEx16";
            this.LabelEx16.Size = new System.Drawing.Size(120, 20);
            this.LabelEx16.Text = "";
            //
            // LabelEx45
            //
            this.LabelEx45.Location = new System.Drawing.Point(8, 1842);
            this.LabelEx45.Name = "LabelEx45";
            this.LabelEx45.Size = new System.Drawing.Size(120, 20);
            this.LabelEx45.Text = "";
            //
            // pnl_days_01
            //
            this.pnl_days_01.Location = new System.Drawing.Point(169, 89);
            this.pnl_days_01.Name = "pnl_days_01";
            this.pnl_days_01.Size = new System.Drawing.Size(170, 90);
            //
            // Label3
            //
            this.Label3.Location = new System.Drawing.Point(600, 1842);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(120, 20);
            this.Label3.Text = "";
            //
            // C1SuperTooltip1
            //
            //
            // btn_prevmonth
            //
            this.btn_prevmonth.Location = new System.Drawing.Point(4, 30);
            this.btn_prevmonth.Name = "btn_prevmonth";
            this.btn_prevmonth.Size = new System.Drawing.Size(60, 28);
            this.btn_prevmonth.UseVisualStyleBackColor = true;
            this.btn_prevmonth.Text = "前月";
            //
            // btn_nextmonth
            //
            this.btn_nextmonth.Location = new System.Drawing.Point(1119, 30);
            this.btn_nextmonth.Name = "btn_nextmonth";
            this.btn_nextmonth.Size = new System.Drawing.Size(60, 28);
            this.btn_nextmonth.UseVisualStyleBackColor = true;
            this.btn_nextmonth.Text = "翌月";
            //
            // btn_today
            //
            this.btn_today.Location = new System.Drawing.Point(1050, 30);
            this.btn_today.Name = "btn_today";
            this.btn_today.Size = new System.Drawing.Size(60, 28);
            this.btn_today.UseVisualStyleBackColor = true;
            this.btn_today.Text = "今日";
            //
            // Timer1
            //
            //
            // lblSelected_Day
            //
            this.lblSelected_Day.Location = new System.Drawing.Point(114, 1888);
            this.lblSelected_Day.Name = "lblSelected_Day";
            this.lblSelected_Day.Size = new System.Drawing.Size(120, 80);
            //
            // cals_cells_needs_init
            //
            this._cals_cells_needs_init.Location = new System.Drawing.Point(240, 1888);
            this._cals_cells_needs_init.Name = "cals_cells_needs_init";
            this._cals_cells_needs_init.Size = new System.Drawing.Size(100, 30);
            this._cals_cells_needs_init.UseVisualStyleBackColor = true;
            this._cals_cells_needs_init.Text = "";
            //
            // RepeatButton
            //
            this._RepeatButton.Location = new System.Drawing.Point(346, 1888);
            this._RepeatButton.Name = "RepeatButton";
            this._RepeatButton.Size = new System.Drawing.Size(100, 30);
            this._RepeatButton.UseVisualStyleBackColor = true;
            this._RepeatButton.Text = "繰り返し";
            //
            // UserCtrlCalendarLarge
            //
            this.ClientSize = new System.Drawing.Size(1184, 1976);
            this.Controls.Add(this._SelectedLabel);
            this.Controls.Add(this.lbl_header);
            this.Controls.Add(this.pnl_days_56);
            this.Controls.Add(this.LabelEx21);
            this.Controls.Add(this.pnl_days_46);
            this.Controls.Add(this.LabelEx49);
            this.Controls.Add(this.pnl_days_36);
            this.Controls.Add(this.LabelEx42);
            this.Controls.Add(this.pnl_days_26);
            this.Controls.Add(this.LabelEx35);
            this.Controls.Add(this.pnl_days_55);
            this.Controls.Add(this.LabelEx20);
            this.Controls.Add(this.pnl_days_16);
            this.Controls.Add(this.LabelEx28);
            this.Controls.Add(this.pnl_days_45);
            this.Controls.Add(this.LabelEx48);
            this.Controls.Add(this.pnl_days_06);
            this.Controls.Add(this.Label8);
            this.Controls.Add(this.pnl_days_54);
            this.Controls.Add(this.LabelEx19);
            this.Controls.Add(this.pnl_days_35);
            this.Controls.Add(this.LabelEx41);
            this.Controls.Add(this.lbl_sat);
            this.Controls.Add(this.pnl_days_44);
            this.Controls.Add(this.LabelEx47);
            this.Controls.Add(this.pnl_days_53);
            this.Controls.Add(this.LabelEx18);
            this.Controls.Add(this.pnl_days_25);
            this.Controls.Add(this.LabelEx34);
            this.Controls.Add(this.pnl_days_05);
            this.Controls.Add(this.Label7);
            this.Controls.Add(this.pnl_days_34);
            this.Controls.Add(this.LabelEx40);
            this.Controls.Add(this.pnl_days_52);
            this.Controls.Add(this.LabelEx17);
            this.Controls.Add(this.pnl_days_43);
            this.Controls.Add(this.pnl_days_15);
            this.Controls.Add(this.LabelEx27);
            this.Controls.Add(this.lbl_fri);
            this.Controls.Add(this.pnl_days_51);
            this.Controls.Add(this.pnl_days_24);
            this.Controls.Add(this.LabelEx33);
            this.Controls.Add(this.pnl_days_50);
            this.Controls.Add(this.LabelEx15);
            this.Controls.Add(this.pnl_days_42);
            this.Controls.Add(this.pnl_days_33);
            this.Controls.Add(this.LabelEx39);
            this.Controls.Add(this.pnl_days_04);
            this.Controls.Add(this.Label6);
            this.Controls.Add(this.lbl_thu);
            this.Controls.Add(this.pnl_days_41);
            this.Controls.Add(this.LabelEx44);
            this.Controls.Add(this.pnl_days_14);
            this.Controls.Add(this.LabelEx26);
            this.Controls.Add(this.pnl_days_40);
            this.Controls.Add(this.LabelEx43);
            this.Controls.Add(this.pnl_days_32);
            this.Controls.Add(this.LabelEx38);
            this.Controls.Add(this.pnl_days_23);
            this.Controls.Add(this.LabelEx32);
            this.Controls.Add(this.pnl_days_03);
            this.Controls.Add(this.Label5);
            this.Controls.Add(this.lbl_wed);
            this.Controls.Add(this.pnl_days_31);
            this.Controls.Add(this.LabelEx37);
            this.Controls.Add(this.pnl_days_02);
            this.Controls.Add(this.Label4);
            this.Controls.Add(this.pnl_days_30);
            this.Controls.Add(this.LabelEx36);
            this.Controls.Add(this.pnl_days_22);
            this.Controls.Add(this.LabelEx31);
            this.Controls.Add(this.pnl_days_13);
            this.Controls.Add(this.LabelEx25);
            this.Controls.Add(this.lbl_tue);
            this.Controls.Add(this.pnl_days_21);
            this.Controls.Add(this.LabelEx30);
            this.Controls.Add(this.lbl_mon);
            this.Controls.Add(this.pnl_days_20);
            this.Controls.Add(this.LabelEx29);
            this.Controls.Add(this.pnl_days_12);
            this.Controls.Add(this.LabelEx24);
            this.Controls.Add(this.pnl_days_00);
            this.Controls.Add(this.Label2);
            this.Controls.Add(this.lbl_sun);
            this.Controls.Add(this.pnl_days_10);
            this.Controls.Add(this.LabelEx22);
            this.Controls.Add(this.pnl_days_11);
            this.Controls.Add(this.LabelEx23);
            this.Controls.Add(this.LabelEx46);
            this.Controls.Add(this.LabelEx16);
            this.Controls.Add(this.LabelEx45);
            this.Controls.Add(this.pnl_days_01);
            this.Controls.Add(this.Label3);
            this.Controls.Add(this.btn_prevmonth);
            this.Controls.Add(this.btn_nextmonth);
            this.Controls.Add(this.btn_today);
            this.Controls.Add(this.lblSelected_Day);
            this.Controls.Add(this._cals_cells_needs_init);
            this.Controls.Add(this._RepeatButton);
            this.Name = "UserCtrlCalendarLarge";
            this.Text = "";
            this.pnl_days_01.ResumeLayout(false);
            this.pnl_days_11.ResumeLayout(false);
            this.pnl_days_10.ResumeLayout(false);
            this.pnl_days_00.ResumeLayout(false);
            this.pnl_days_12.ResumeLayout(false);
            this.pnl_days_20.ResumeLayout(false);
            this.pnl_days_21.ResumeLayout(false);
            this.pnl_days_13.ResumeLayout(false);
            this.pnl_days_22.ResumeLayout(false);
            this.pnl_days_30.ResumeLayout(false);
            this.pnl_days_02.ResumeLayout(false);
            this.pnl_days_31.ResumeLayout(false);
            this.pnl_days_03.ResumeLayout(false);
            this.pnl_days_23.ResumeLayout(false);
            this.pnl_days_32.ResumeLayout(false);
            this.pnl_days_40.ResumeLayout(false);
            this.pnl_days_14.ResumeLayout(false);
            this.pnl_days_41.ResumeLayout(false);
            this.pnl_days_04.ResumeLayout(false);
            this.pnl_days_33.ResumeLayout(false);
            this.pnl_days_42.ResumeLayout(false);
            this.pnl_days_50.ResumeLayout(false);
            this.pnl_days_24.ResumeLayout(false);
            this.pnl_days_51.ResumeLayout(false);
            this.pnl_days_15.ResumeLayout(false);
            this.pnl_days_43.ResumeLayout(false);
            this.pnl_days_52.ResumeLayout(false);
            this.pnl_days_34.ResumeLayout(false);
            this.pnl_days_05.ResumeLayout(false);
            this.pnl_days_25.ResumeLayout(false);
            this.pnl_days_53.ResumeLayout(false);
            this.pnl_days_44.ResumeLayout(false);
            this.pnl_days_35.ResumeLayout(false);
            this.pnl_days_54.ResumeLayout(false);
            this.pnl_days_06.ResumeLayout(false);
            this.pnl_days_45.ResumeLayout(false);
            this.pnl_days_16.ResumeLayout(false);
            this.pnl_days_55.ResumeLayout(false);
            this.pnl_days_26.ResumeLayout(false);
            this.pnl_days_36.ResumeLayout(false);
            this.pnl_days_46.ResumeLayout(false);
            this.pnl_days_56.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
