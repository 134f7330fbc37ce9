/*
 * Gives a consult-history form's thumbnail frames and the form itself static accessor helpers that
 * take the owner as a plain object and cast it. The frame side paints a highlight, turns a
 * right-click into a selection followed by its own right-click event, and builds or tears down the
 * scaled perforation strips along a thumbnail's sides. The form side stores timers, a tooltip, a
 * report, a context menu, dialogs, drop-downs and a process. Its setters for timers, dialogs and
 * drop-downs detach the form's handler from the old object before attaching it to the new one. It
 * also checks that a consult-history row exists, suspends and resumes a control's redrawing
 * through WM_SETREDRAW, and routes a closing blood-exam dialog either to saving a new entry or to
 * saving an edit.
 */
using C1.Win.C1Command;
using C1.Win.C1SuperTooltip;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class FormConsultHistory : Form
    {
        private partial class ThumbnailFrame
        {
            /// <summary>
            /// Signature for right-click subscribers; it carries MouseEventArgs so a handler can
            /// read the button and the cursor position, for example to place a menu.
            /// </summary>
            public delegate void ItemRightClickEventHandler(object sender, MouseEventArgs e);

            public delegate void ItemClickEventHandler(object sender, EventArgs e);

            public delegate void ItemMouseEventHandler(object sender, MouseEventArgs e);

            /// <summary>
            /// Colours come from the highlighted flag only when the panel paints, so changing the
            /// flag has no visible effect until the panel is invalidated. Highlighted frames take
            /// the two shared colours; otherwise both fill and border go transparent.
            /// </summary>
            private void OnFramePaint(object sender, PaintEventArgs e)
            {
                if (highlighted)
                {
                    panel.BackColor = global::w.ac.colorB1;
                    panel.BorderColor = global::w.ac.colorB2;
                }
                else
                {
                    panel.BackColor = Color.Transparent;
                    panel.BorderColor = Color.Transparent;
                }
            }

            /// <summary>
            /// Clearing the flag alone would leave the old colours on screen; the Invalidate forces
            /// OnFramePaint to run again and switch the panel back to transparent.
            /// </summary>
            private void OnFrameMouseLeave(object sender, EventArgs e)
            {
                highlighted = false;
                panel.Invalidate();
            }

            /// <summary>
            /// Only the right button is handled here. Frame_Click runs first so the frame is
            /// already selected when right-click subscribers run, for example to open a menu for
            /// that item.
            /// </summary>
            private void OnFrameMouseButton(object sender, MouseEventArgs e)
            {
                if (e.Button == MouseButtons.Right)
                {
                    Frame_Click(this, new EventArgs());
                    // Reading the delegate into a local before invoking means a subscriber removed
                    // between the null check and the call cannot cause a null dereference; with no
                    // subscribers nothing is invoked.
                    var handler = itemRightClickHandler;
                    handler?.Invoke(this, e);
                }
            }

            /// <summary>
            /// Static helpers that stand in for the frame's events and properties; every member
            /// casts its owner argument to ThumbnailFrame, so passing any other object throws
            /// InvalidCastException.
            /// </summary>
            internal class Accessors
            {
                public Accessors()
                {
                }

                /// <summary>
                /// Delegate.Combine on a null field simply returns the new handler, and adding the
                /// same handler twice makes it run twice per click.
                /// </summary>
                internal static void AddItemClick(object owner, ItemClickEventHandler handler)
                {
                    var frame = (ThumbnailFrame)owner;
                    frame.itemClickHandler = (ItemClickEventHandler)Delegate.Combine(frame.itemClickHandler, handler);
                }

                /// <summary>
                /// Delegate.Remove takes out the last matching entry and returns null once the
                /// final handler is gone; removing a handler that was never added leaves the list
                /// unchanged.
                /// </summary>
                internal static void RemoveItemClick(object owner, ItemClickEventHandler handler)
                {
                    var frame = (ThumbnailFrame)owner;
                    frame.itemClickHandler = (ItemClickEventHandler)Delegate.Remove(frame.itemClickHandler, handler);
                }

                internal static void AddItemMouse(object owner, ItemMouseEventHandler handler)
                {
                    var frame = (ThumbnailFrame)owner;
                    frame.itemMouseHandler = (ItemMouseEventHandler)Delegate.Combine(frame.itemMouseHandler, handler);
                }

                internal static void RemoveItemMouse(object owner, ItemMouseEventHandler handler)
                {
                    var frame = (ThumbnailFrame)owner;
                    frame.itemMouseHandler = (ItemMouseEventHandler)Delegate.Remove(frame.itemMouseHandler, handler);
                }

                internal static void AddItemRightClick(object owner, ItemRightClickEventHandler handler)
                {
                    var frame = (ThumbnailFrame)owner;
                    frame.itemRightClickHandler = (ItemRightClickEventHandler)Delegate.Combine(frame.itemRightClickHandler, handler);
                }

                internal static void RemoveItemRightClick(object owner, ItemRightClickEventHandler handler)
                {
                    var frame = (ThumbnailFrame)owner;
                    frame.itemRightClickHandler = (ItemRightClickEventHandler)Delegate.Remove(frame.itemRightClickHandler, handler);
                }

                /// <summary>
                /// Returns the outer panel, which is the control that the highlight colours and the
                /// perforation strips are drawn on.
                /// </summary>
                internal static PanelEx GetFrame(object owner)
                {
                    return ((ThumbnailFrame)owner).panel;
                }

                internal static PictureBox GetPicture(object owner)
                {
                    return ((ThumbnailFrame)owner).pictureBox;
                }

                /// <summary>
                /// The caption handed out is the date label.
                /// </summary>
                internal static Label GetCaption(object owner)
                {
                    return ((ThumbnailFrame)owner).dateLabel;
                }

                /// <summary>
                /// The perforation state is read from the left strip's visibility only; the right
                /// strip is shown and hidden together with it by SetPerforation.
                /// </summary>
                internal static bool GetPerforation(object owner)
                {
                    return ((ThumbnailFrame)owner).perforationLeftPanel.Visible;
                }

                /// <summary>
                /// Passing true builds two fresh strips, one on each side of the picture. Each
                /// strip is round(12 × APPSIZE + 1) wide and as tall as the picture, and holds five
                /// white markers. Passing false hides and disposes the existing strips. Every
                /// scaled size is converted inside checked, so an absurd scale factor throws
                /// OverflowException instead of wrapping.
                /// </summary>
                internal static void SetPerforation(object owner, bool value)
                {
                    var frame = (ThumbnailFrame)owner;
                    if (value)
                    {
                        frame.perforationLeftPanel = new Panel();
                        // The left strip stays hidden while it and its markers are built, and is
                        // shown together with the right strip at the end, so a half-built strip
                        // never paints.
                        frame.perforationLeftPanel.Visible = false;
                        // Worked example: with APPSIZE 1 the strip is 13 pixels wide; with APPSIZE
                        // 2 it is round(25) = 25 pixels.
                        frame.perforationLeftPanel.Size = new Size(checked((int)Math.Round((double)(12f * MDIParentStart.APPSIZE + 1f))), frame.pictureBox.Height);
                        frame.perforationLeftPanel.Location = new Point(0, frame.pictureBox.Top);
                        frame.perforationLeftPanel.BackColor = Color.FromArgb(64, 64, 64);
                        frame.panel.Controls.Add(frame.perforationLeftPanel);
                        // BringToFront puts the strip above the picture box in the panel's
                        // z-order; otherwise the picture would cover it.
                        frame.perforationLeftPanel.BringToFront();
                        // Five markers, i = 0 to 4. Each is 7 × 6 scaled, sits 3 pixels from the
                        // strip's left edge, and has its top at 6 + 13 × i × APPSIZE. Only the
                        // spacing scales, not the 6-pixel offset. With APPSIZE 1 the tops are 6,
                        // 19, 32, 45 and 58; with APPSIZE 2 they are 6, 32, 58, 84 and 110.
                        for (int i = 0; i <= 4; i++)
                        {
                            var marker = new Label();
                            marker.Text = "";
                            marker.Size = checked(new Size((int)Math.Round((double)(7f * MDIParentStart.APPSIZE)), (int)Math.Round((double)(6f * MDIParentStart.APPSIZE))));
                            marker.AutoSize = false;
                            marker.BackColor = Color.White;
                            marker.Location = new Point(3, checked((int)Math.Round((double)(6f + 13 * i * MDIParentStart.APPSIZE))));
                            frame.perforationLeftPanel.Controls.Add(marker);
                            marker.BringToFront();
                        }

                        // A click on the strip goes to Frame_Click, so clicking the perforation
                        // selects the frame just as clicking the picture does.
                        frame.perforationLeftPanel.Click += frame.Frame_Click;
                        frame.perforationRightPanel = new Panel();
                        // The right strip's layout is suspended while it is built; ResumeLayout is
                        // not called on it anywhere in SetPerforation.
                        frame.perforationRightPanel.SuspendLayout();
                        frame.perforationRightPanel.Size = new Size(checked((int)Math.Round((double)(12f * MDIParentStart.APPSIZE + 1f))), frame.pictureBox.Height);
                        // The right strip is right-aligned against PNL's width rather than the
                        // picture's, so its x position is PNL.Width minus the strip width (for
                        // example 200 − 13 = 187 at APPSIZE 1).
                        frame.perforationRightPanel.Location = new Point(checked(frame.PNL.Width - frame.perforationRightPanel.Width), frame.pictureBox.Top);
                        frame.perforationRightPanel.BackColor = Color.FromArgb(64, 64, 64);
                        frame.panel.Controls.Add(frame.perforationRightPanel);
                        frame.perforationRightPanel.BringToFront();
                        for (int i = 0; i <= 4; i++)
                        {
                            var marker = new Label();
                            marker.Text = "";
                            marker.Size = checked(new Size((int)Math.Round((double)(7f * MDIParentStart.APPSIZE)), (int)Math.Round((double)(6f * MDIParentStart.APPSIZE))));
                            marker.AutoSize = false;
                            marker.BackColor = Color.White;
                            marker.Location = new Point(3, checked((int)Math.Round((double)(6f + 13 * i * MDIParentStart.APPSIZE))));
                            frame.perforationRightPanel.Controls.Add(marker);
                            marker.BringToFront();
                        }

                        frame.perforationRightPanel.Click += frame.Frame_Click;
                        frame.perforationLeftPanel.Visible = true;
                        frame.perforationRightPanel.Visible = true;
                        // DoEvents pumps pending window messages so the newly shown strips paint
                        // at once, before the caller continues.
                        Application.DoEvents();
                    }
                    else if (frame.perforationLeftPanel is not null)
                    {
                        frame.perforationLeftPanel.Visible = false;
                        frame.perforationRightPanel.Visible = false;
                        // The strips are hidden and messages pumped before disposal, so the frame
                        // repaints without them first.
                        Application.DoEvents();
                        // The reference is kept after disposal, so a repeated false call reaches
                        // this branch again; the IsDisposed checks stop a second disposal of the
                        // same strip.
                        if (!frame.perforationLeftPanel.IsDisposed)
                        {
                            foreach (Control child in frame.perforationLeftPanel.Controls)
                            {
                                child.Dispose();
                            }

                            frame.perforationLeftPanel.Dispose();
                        }

                        if (!frame.perforationRightPanel.IsDisposed)
                        {
                            foreach (Control child in frame.perforationRightPanel.Controls)
                            {
                                child.Dispose();
                            }

                            frame.perforationRightPanel.Dispose();
                        }
                    }
                }

                /// <summary>
                /// Reads and writes only the mark label's Visible flag; nothing else on the frame
                /// changes.
                /// </summary>
                internal static bool GetMarkVisible(object owner)
                {
                    return ((ThumbnailFrame)owner).markLabel.Visible;
                }

                internal static void SetMarkVisible(object owner, bool value)
                {
                    ((ThumbnailFrame)owner).markLabel.Visible = value;
                }

                /// <summary>
                /// The key is a free string kept on the frame; Clear resets it to empty.
                /// </summary>
                internal static string GetKey(object owner)
                {
                    return ((ThumbnailFrame)owner).key;
                }

                internal static void SetKey(object owner, string value)
                {
                    ((ThumbnailFrame)owner).key = value;
                }

                /// <summary>
                /// The tag is a string separate from the key and is not reset by Clear.
                /// </summary>
                internal static string GetTag(object owner)
                {
                    return ((ThumbnailFrame)owner).tag;
                }

                internal static void SetTag(object owner, string value)
                {
                    ((ThumbnailFrame)owner).tag = value;
                }

                /// <summary>
                /// Resets a frame for reuse: hides the panel, whitens the picture background, frees
                /// the current image, removes perforation, hides the mark and empties the key. Any
                /// exception ends the reset at the failing step, leaves the later steps undone and
                /// reports nothing.
                /// </summary>
                internal static void Clear(object owner)
                {
                    var frame = (ThumbnailFrame)owner;
                    try
                    {
                        frame.panel.Visible = false;
                        frame.pictureBox.BackColor = Color.White;
                        if (frame.pictureBox.Image is not null)
                        {
                            // The image is disposed before its reference is cleared so its GDI
                            // resources are released now, not at garbage collection.
                            frame.pictureBox.Image.Dispose();
                            frame.pictureBox.Image = null;
                        }

                        // Going through the Perforation property rather than the fields lets the
                        // same hide-and-dispose path used by SetPerforation run.
                        frame.Perforation = false;
                        frame.markLabel.Visible = false;
                        frame.key = "";
                    }
                    catch (Exception)
                    {
                    }
                }

                /// <summary>
                /// Runs the frame's normal click handling as if the user had clicked it, with the
                /// frame itself as sender.
                /// </summary>
                internal static void PerformClick(object owner)
                {
                    ((ThumbnailFrame)owner).Frame_Click(owner, new EventArgs());
                }
            }
        }

        internal partial class Accessors
        {
            /// <summary>
            /// Static helpers that get and set the form's fields; every member casts its owner
            /// argument to FormConsultHistory.
            /// </summary>
            public Accessors()
            {
            }

            /// <summary>
            /// This timer's setter only stores the reference and wires no Tick handler.
            /// </summary>
            internal static Timer GetFirstTimer(object owner)
            {
                return ((FormConsultHistory)owner).mks;
            }

            internal static void SetFirstTimer(object owner, Timer value)
            {
                ((FormConsultHistory)owner).mks = value;
            }

            internal static Timer GetSecondTimer(object owner)
            {
                return ((FormConsultHistory)owner).mkt;
            }

            /// <summary>
            /// Detach-then-attach keeps exactly one y0 subscription on whichever timer is current.
            /// A fresh EventHandler removes the earlier one because delegates compare equal by
            /// target and method. Assigning null only detaches, and reassigning the same timer
            /// removes and re-adds, so y0 never runs twice per tick.
            /// </summary>
            internal static void SetSecondTimer(object owner, Timer value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new EventHandler(form.y0);
                if (form.mkt is not null)
                {
                    form.mkt.Tick -= handler;
                }

                form.mkt = value;
                if (form.mkt is not null)
                {
                    form.mkt.Tick += handler;
                }
            }

            internal static Timer GetThirdTimer(object owner)
            {
                return ((FormConsultHistory)owner).mku;
            }

            /// <summary>
            /// Same rewiring as SetSecondTimer, with y3 as the Tick handler.
            /// </summary>
            internal static void SetThirdTimer(object owner, Timer value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new EventHandler(form.y3);
                if (form.mku is not null)
                {
                    form.mku.Tick -= handler;
                }

                form.mku = value;
                if (form.mku is not null)
                {
                    form.mku.Tick += handler;
                }
            }

            internal static Timer GetFourthTimer(object owner)
            {
                return ((FormConsultHistory)owner).mkv;
            }

            /// <summary>
            /// Same rewiring, with ya as the Tick handler.
            /// </summary>
            internal static void SetFourthTimer(object owner, Timer value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new EventHandler(form.ya);
                if (form.mkv is not null)
                {
                    form.mkv.Tick -= handler;
                }

                form.mkv = value;
                if (form.mkv is not null)
                {
                    form.mkv.Tick += handler;
                }
            }

            internal static C1SuperTooltip GetSuperTooltip(object owner)
            {
                return ((FormConsultHistory)owner).mkw;
            }

            /// <summary>
            /// Plain stores: the tooltip, report and context-menu setters attach no handlers.
            /// </summary>
            internal static void SetSuperTooltip(object owner, C1SuperTooltip value)
            {
                ((FormConsultHistory)owner).mkw = value;
            }

            internal static C1.C1Report.C1Report GetReport(object owner)
            {
                return ((FormConsultHistory)owner).mkx;
            }

            internal static void SetReport(object owner, C1.C1Report.C1Report value)
            {
                ((FormConsultHistory)owner).mkx = value;
            }

            internal static C1ContextMenu GetContextMenu(object owner)
            {
                return ((FormConsultHistory)owner).mky;
            }

            internal static void SetContextMenu(object owner, C1ContextMenu value)
            {
                ((FormConsultHistory)owner).mky = value;
            }

            internal static DialogVaccineAddEdit GetVaccineDialog(object owner)
            {
                return ((FormConsultHistory)owner).mte;
            }

            /// <summary>
            /// Moves the VaccineDialog_FormClosing subscription from the previous dialog to the new
            /// one, so closing a dialog that has been replaced no longer reaches the form.
            /// </summary>
            internal static void SetVaccineDialog(object owner, DialogVaccineAddEdit value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new FormClosingEventHandler(form.VaccineDialog_FormClosing);
                if (form.mte is not null)
                {
                    form.mte.FormClosing -= handler;
                }

                form.mte = value;
                if (form.mte is not null)
                {
                    form.mte.FormClosing += handler;
                }
            }

            internal static DialogVaccineAddEdit GetSecondVaccineDialog(object owner)
            {
                return ((FormConsultHistory)owner).mtf;
            }

            /// <summary>
            /// The second vaccine dialog has its own closing handler, separate from the first
            /// one's.
            /// </summary>
            internal static void SetSecondVaccineDialog(object owner, DialogVaccineAddEdit value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new FormClosingEventHandler(form.SecondVaccineDialog_FormClosing);
                if (form.mtf is not null)
                {
                    form.mtf.FormClosing -= handler;
                }

                form.mtf = value;
                if (form.mtf is not null)
                {
                    form.mtf.FormClosing += handler;
                }
            }

            internal static DialogKyokenAddEdit GetKyokenDialog(object owner)
            {
                return ((FormConsultHistory)owner).mtg;
            }

            internal static void SetKyokenDialog(object owner, DialogKyokenAddEdit value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new FormClosingEventHandler(form.KyokenAddEdit_FormClosing);
                if (form.mtg is not null)
                {
                    form.mtg.FormClosing -= handler;
                }

                form.mtg = value;
                if (form.mtg is not null)
                {
                    form.mtg.FormClosing += handler;
                }
            }

            internal static DialogFilariaAddEdit GetFilariaDialog(object owner)
            {
                return ((FormConsultHistory)owner).mth;
            }

            /// <summary>
            /// Both filaria dialogs feed the same FilariaAddEdit_FormClosing handler, so that
            /// handler can tell them apart only through its sender.
            /// </summary>
            internal static void SetFilariaDialog(object owner, DialogFilariaAddEdit value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new FormClosingEventHandler(form.FilariaAddEdit_FormClosing);
                if (form.mth is not null)
                {
                    form.mth.FormClosing -= handler;
                }

                form.mth = value;
                if (form.mth is not null)
                {
                    form.mth.FormClosing += handler;
                }
            }

            internal static DialogFilariaAddEdit GetSecondFilariaDialog(object owner)
            {
                return ((FormConsultHistory)owner).mti;
            }

            /// <summary>
            /// Same pattern as SetFilariaDialog; the shared handler is attached to the second
            /// slot's dialog.
            /// </summary>
            internal static void SetSecondFilariaDialog(object owner, DialogFilariaAddEdit value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new FormClosingEventHandler(form.FilariaAddEdit_FormClosing);
                if (form.mti is not null)
                {
                    form.mti.FormClosing -= handler;
                }

                form.mti = value;
                if (form.mti is not null)
                {
                    form.mti.FormClosing += handler;
                }
            }

            internal static DialogNomiAddEdit GetNomiDialog(object owner)
            {
                return ((FormConsultHistory)owner).mtj;
            }

            /// <summary>
            /// The two Nomi dialog slots likewise share NomiAddEdit_FormClosing.
            /// </summary>
            internal static void SetNomiDialog(object owner, DialogNomiAddEdit value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new FormClosingEventHandler(form.NomiAddEdit_FormClosing);
                if (form.mtj is not null)
                {
                    form.mtj.FormClosing -= handler;
                }

                form.mtj = value;
                if (form.mtj is not null)
                {
                    form.mtj.FormClosing += handler;
                }
            }

            internal static DialogNomiAddEdit GetSecondNomiDialog(object owner)
            {
                return ((FormConsultHistory)owner).mtk;
            }

            internal static void SetSecondNomiDialog(object owner, DialogNomiAddEdit value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new FormClosingEventHandler(form.NomiAddEdit_FormClosing);
                if (form.mtk is not null)
                {
                    form.mtk.FormClosing -= handler;
                }

                form.mtk = value;
                if (form.mtk is not null)
                {
                    form.mtk.FormClosing += handler;
                }
            }

            internal static DialogFilariaExamAdd GetFilariaExamDialog(object owner)
            {
                return ((FormConsultHistory)owner).mtl;
            }

            /// <summary>
            /// Stored without any closing handler, unlike the other filaria dialogs.
            /// </summary>
            internal static void SetFilariaExamDialog(object owner, DialogFilariaExamAdd value)
            {
                ((FormConsultHistory)owner).mtl = value;
            }

            internal static DialogNekoExamAdd GetNekoExamDialog(object owner)
            {
                return ((FormConsultHistory)owner).mtm;
            }

            /// <summary>
            /// Only the first cat-exam dialog slot gets NekoExamAdd_FormClosing; the second slot's
            /// setter attaches nothing.
            /// </summary>
            internal static void SetNekoExamDialog(object owner, DialogNekoExamAdd value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new FormClosingEventHandler(form.NekoExamAdd_FormClosing);
                if (form.mtm is not null)
                {
                    form.mtm.FormClosing -= handler;
                }

                form.mtm = value;
                if (form.mtm is not null)
                {
                    form.mtm.FormClosing += handler;
                }
            }

            internal static DialogNekoExamAdd GetSecondNekoExamDialog(object owner)
            {
                return ((FormConsultHistory)owner).mtn;
            }

            internal static void SetSecondNekoExamDialog(object owner, DialogNekoExamAdd value)
            {
                ((FormConsultHistory)owner).mtn = value;
            }

            internal static DialogKensaAddEdit GetKensaDialog(object owner)
            {
                return ((FormConsultHistory)owner).mto;
            }

            /// <summary>
            /// The kensa dialog's closing goes to frm_kensa_addedit_FormClosing.
            /// </summary>
            internal static void SetKensaDialog(object owner, DialogKensaAddEdit value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new FormClosingEventHandler(form.frm_kensa_addedit_FormClosing);
                if (form.mto is not null)
                {
                    form.mto.FormClosing -= handler;
                }

                form.mto = value;
                if (form.mto is not null)
                {
                    form.mto.FormClosing += handler;
                }
            }

            internal static DialogNyoExamAddEdit GetNyoExamDialog(object owner)
            {
                return ((FormConsultHistory)owner).mtp;
            }

            /// <summary>
            /// The urine-exam dialog and both vital dialogs are stored without any closing handler.
            /// </summary>
            internal static void SetNyoExamDialog(object owner, DialogNyoExamAddEdit value)
            {
                ((FormConsultHistory)owner).mtp = value;
            }

            internal static DialogBenExamAddEdit GetBenExamDialog(object owner)
            {
                return ((FormConsultHistory)owner).mtq;
            }

            /// <summary>
            /// Both stool-exam dialog slots share DialogBenExamAddEdit_Closing.
            /// </summary>
            internal static void SetBenExamDialog(object owner, DialogBenExamAddEdit value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new FormClosingEventHandler(form.DialogBenExamAddEdit_Closing);
                if (form.mtq is not null)
                {
                    form.mtq.FormClosing -= handler;
                }

                form.mtq = value;
                if (form.mtq is not null)
                {
                    form.mtq.FormClosing += handler;
                }
            }

            internal static DialogBenExamAddEdit GetSecondBenExamDialog(object owner)
            {
                return ((FormConsultHistory)owner).mtr;
            }

            internal static void SetSecondBenExamDialog(object owner, DialogBenExamAddEdit value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new FormClosingEventHandler(form.DialogBenExamAddEdit_Closing);
                if (form.mtr is not null)
                {
                    form.mtr.FormClosing -= handler;
                }

                form.mtr = value;
                if (form.mtr is not null)
                {
                    form.mtr.FormClosing += handler;
                }
            }

            internal static DialogConsultCommentAddEdit GetCommentDialog(object owner)
            {
                return ((FormConsultHistory)owner).mts;
            }

            /// <summary>
            /// Both comment dialog slots share DialogConsultComment_FormClosing.
            /// </summary>
            internal static void SetCommentDialog(object owner, DialogConsultCommentAddEdit value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new FormClosingEventHandler(form.DialogConsultComment_FormClosing);
                if (form.mts is not null)
                {
                    form.mts.FormClosing -= handler;
                }

                form.mts = value;
                if (form.mts is not null)
                {
                    form.mts.FormClosing += handler;
                }
            }

            internal static DialogConsultCommentAddEdit GetSecondCommentDialog(object owner)
            {
                return ((FormConsultHistory)owner).mtt;
            }

            internal static void SetSecondCommentDialog(object owner, DialogConsultCommentAddEdit value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new FormClosingEventHandler(form.DialogConsultComment_FormClosing);
                if (form.mtt is not null)
                {
                    form.mtt.FormClosing -= handler;
                }

                form.mtt = value;
                if (form.mtt is not null)
                {
                    form.mtt.FormClosing += handler;
                }
            }

            internal static DialogVitalAddEdit GetVitalDialog(object owner)
            {
                return ((FormConsultHistory)owner).mtu;
            }

            internal static void SetVitalDialog(object owner, DialogVitalAddEdit value)
            {
                ((FormConsultHistory)owner).mtu = value;
            }

            internal static DialogVitalAddEdit GetSecondVitalDialog(object owner)
            {
                return ((FormConsultHistory)owner).mtv;
            }

            internal static void SetSecondVitalDialog(object owner, DialogVitalAddEdit value)
            {
                ((FormConsultHistory)owner).mtv = value;
            }

            /// <summary>
            /// Adds and removes FormHiding subscribers with Delegate.Combine and Remove, so the
            /// field is null when there are no subscribers.
            /// </summary>
            internal static void AddFormHiding(object owner, FormHidingEventHandler handler)
            {
                var form = (FormConsultHistory)owner;
                form.FormHidingEvent = (FormHidingEventHandler)Delegate.Combine(form.FormHidingEvent, handler);
            }

            internal static void RemoveFormHiding(object owner, FormHidingEventHandler handler)
            {
                var form = (FormConsultHistory)owner;
                form.FormHidingEvent = (FormHidingEventHandler)Delegate.Remove(form.FormHidingEvent, handler);
            }

            /// <summary>
            /// Builds a query by joining fixed fragments with the consult-history table name, the
            /// consult id and the given value, and returns true when it yields at least one row.
            /// Single quotes in the value are doubled so it stays inside a quoted SQL literal. A
            /// null value gives null from Replace, which string.Concat joins as empty text. On any
            /// error the message is shown in a box and false is returned, the same answer as "no
            /// row".
            /// </summary>
            internal static bool ConsultHistoryExists(object owner, int consultId, string value)
            {
                var functionReturnValue = false;
                try
                {
                    var parts = new string[] { (string)global::g.kk.apmk(), global::w.ac.TBL_CONSULT_HISTORY, (string)global::g.kk.ypz(), Conversions.ToString(consultId), (string)global::g.kk.amzw(), value?.Replace("'", "''"), (string)global::g.kk.ydw() };
                    var adapter = new SqlDataAdapter(string.Concat(parts), global::w.ac.ConnectionString1);
                    var table = new DataTable();
                    // Fill opens the connection if it is closed and closes it again afterwards, so
                    // no explicit Open or Close is needed.
                    adapter.Fill(table);
                    if (table.Rows.Count == 0)
                    {
                        functionReturnValue = false;
                    }
                    else
                    {
                        functionReturnValue = true;
                    }
                }
                catch (Exception ex)
                {
                    MessageBox.Show(ex.Message);
                }

                return functionReturnValue;
            }

            /// <summary>
            /// Sends WM_SETREDRAW with wParam 0, which stops the control from repainting until
            /// ResumeDrawing is called, so many changes can be made without flicker. Reading Handle
            /// creates the window handle if it does not exist yet. HandleRef keeps the control
            /// alive for the duration of the native call.
            /// </summary>
            internal static void SuspendDrawing(Control control)
            {
                var handleRef = new HandleRef(control, control.Handle);
                SendMessage(handleRef, WM_SETREDRAW, IntPtr.Zero, IntPtr.Zero);
            }

            /// <summary>
            /// Re-enables redrawing with wParam 1. Turning redraw back on does not repaint by
            /// itself, so the Invalidate is needed to show the changes made while drawing was off.
            /// </summary>
            internal static void ResumeDrawing(Control control)
            {
                HandleRef handleRef = new(control, control.Handle);
                int msg = WM_SETREDRAW;
                var enable = new IntPtr(1);
                SendMessage(handleRef, msg, enable, IntPtr.Zero);
                control.Invalidate();
            }

            /// <summary>
            /// A dialog marked as registered is saved as a new blood-exam entry. SaveBloodExamEntry
            /// returns the saved row index, or -1 when nothing was saved. If the entry was saved
            /// and the user asked to see it, the dialog is hidden and the certificate settings open
            /// for that row. Only this branch releases the dialog, whether or not the save worked.
            /// An edited dialog is saved only when wug accepts its id and key. A dialog that is
            /// neither registered nor edited is left alone.
            /// </summary>
            internal static void OnKensaDialogClosing(object owner, object sender, FormClosingEventArgs e)
            {
                var form = (FormConsultHistory)owner;
                var dialog = (DialogKensaAddEdit)sender;
                if (dialog.is_registered)
                {
                    int rowIndex = form.SaveBloodExamEntry(dialog);
                    if (rowIndex != -1)
                    {
                        if (dialog.ShowSavedRecord)
                        {
                            // The dialog is hidden before the certificate settings open, so it
                            // does not stay on screen while the next window is in use.
                            dialog.Visible = false;
                            form.OpenBloodExamCertificateSetting(rowIndex);
                        }
                    }

                    global::w.EtcFunction.ReleaseDialog(dialog);
                }
                else if (dialog.is_edited)
                {
                    int kensaId = dialog.kensadata.kensa_id;
                    string kensaKey = dialog.kensadata.a;
                    if (form.wug(kensaId, kensaKey))
                    {
                        form.SaveBloodExamEdit(dialog);
                    }
                }
            }

            /// <summary>
            /// The process is only stored and returned; nothing here starts, watches or ends it.
            /// </summary>
            internal static Process GetProcess(object owner)
            {
                return ((FormConsultHistory)owner).mui;
            }

            internal static void SetProcess(object owner, Process value)
            {
                ((FormConsultHistory)owner).mui = value;
            }

            internal static DropDownSelectDate GetDateDropDown(object owner)
            {
                return ((FormConsultHistory)owner).mum;
            }

            /// <summary>
            /// The date drop-down's FormClosed subscription to frm_item_va_FormClosed moves from
            /// the old drop-down to the new one.
            /// </summary>
            internal static void SetDateDropDown(object owner, DropDownSelectDate value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new FormClosedEventHandler(form.frm_item_va_FormClosed);
                if (form.mum is not null)
                {
                    form.mum.FormClosed -= handler;
                }

                form.mum = value;
                if (form.mum is not null)
                {
                    form.mum.FormClosed += handler;
                }
            }

            internal static FormSelectConsultDay GetConsultDaySelector(object owner)
            {
                return ((FormConsultHistory)owner).mus;
            }

            /// <summary>
            /// Same rewiring for the consult-day selector, with frm_selectday_va_FormClosed.
            /// </summary>
            internal static void SetConsultDaySelector(object owner, FormSelectConsultDay value)
            {
                var form = (FormConsultHistory)owner;
                var handler = new FormClosedEventHandler(form.frm_selectday_va_FormClosed);
                if (form.mus is not null)
                {
                    form.mus.FormClosed -= handler;
                }

                form.mus = value;
                if (form.mus is not null)
                {
                    form.mus.FormClosed += handler;
                }
            }

            /// <summary>
            /// Returns the second date drop-down field as stored.
            /// </summary>
            internal static DropDownSelectDate GetSecondDateDropDown(object owner)
            {
                return ((FormConsultHistory)owner).muv;
            }
        }
    }
}
