/*
 * Holds the details of one image (file name, number, source and target paths, date and codes) and
 * passes mouse actions on its picture box to the host as thumbnail events. The designer part's
 * pbx_img setter hooks pbx_Image_MouseDown to MouseDown. That handler turns a right-button press
 * into UserCtrlImagePane1_MouseDown followed by MouseRightClick_Thumb, and a double press of any
 * other button into DoubleClick_Thumb. Event add and remove accessors are synchronized on the
 * instance.
 */
using System;
using System.Collections.Generic;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using C1.Win.C1Command;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class UserCtrlImagePane : UserControl
    {
        internal string imgFileName;
        /// <summary>
        /// Set to -1 by the constructor, so a host that reads it before assigning a number gets -1,
        /// not 0.
        /// </summary>
        internal int fileNo;
        internal string imgFrFilePath;
        internal string imgToFilePath;
        internal string imgDate;
        internal string imgEventCD;
        internal string imgKanjouFr;
        internal string imgKanjouTo;
        private bool execFlg;

        /// <summary>
        /// The Leave, Load and Enter handlers are hooked before InitializeComponent. The string
        /// fields start empty, so a host that reads them before assigning them gets "" rather than
        /// null.
        /// </summary>
        public UserCtrlImagePane()
        {
            Leave += UserCtrlImagePane_Leave;
            Load += UserCtrlImagePane_Load;
            Enter += UserCtrlImagePane_Enter;

            imgFileName = "";
            fileNo = -1;
            imgFrFilePath = "";
            imgToFilePath = "";
            imgDate = "";
            imgEventCD = "";
            imgKanjouFr = "";
            imgKanjouTo = "";
            execFlg = false;

            // この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent();
        }

        internal delegate void Select_ThumbHandler(object sender, EventArgs e);
        private Select_ThumbHandler Select_ThumbEvent;
        internal event Select_ThumbHandler Select_Thumb
        {
            // Synchronized locks the instance, so two threads subscribing at once can't overwrite
            // each other's Delegate.Combine result; the same holds for the other accessors below.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                Select_ThumbEvent = (Select_ThumbHandler)System.Delegate.Combine(Select_ThumbEvent, value);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                Select_ThumbEvent = (Select_ThumbHandler)System.Delegate.Remove(Select_ThumbEvent, value);
            }
        }

        internal delegate void DoubleClick_ThumbHandler(object sender, EventArgs e);
        private DoubleClick_ThumbHandler DoubleClick_ThumbEvent;
        internal event DoubleClick_ThumbHandler DoubleClick_Thumb
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                DoubleClick_ThumbEvent = (DoubleClick_ThumbHandler)System.Delegate.Combine(DoubleClick_ThumbEvent, value);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                DoubleClick_ThumbEvent = (DoubleClick_ThumbHandler)System.Delegate.Remove(DoubleClick_ThumbEvent, value);
            }
        }
        internal delegate void MouseRightClick_ThumbHandler(object sender, EventArgs e);
        private MouseRightClick_ThumbHandler MouseRightClick_ThumbEvent;
        internal event MouseRightClick_ThumbHandler MouseRightClick_Thumb
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                MouseRightClick_ThumbEvent = (MouseRightClick_ThumbHandler)System.Delegate.Combine(MouseRightClick_ThumbEvent, value);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                MouseRightClick_ThumbEvent = (MouseRightClick_ThumbHandler)System.Delegate.Remove(MouseRightClick_ThumbEvent, value);
            }
        }
        private void pbx_Image_MouseDown(object sender, MouseEventArgs e)
        {
            if (e.Button == MouseButtons.Right)
            {
                // The pane runs its own mouse-down handling first. DoEvents then processes queued
                // window messages before the host's right-click handlers run.
                UserCtrlImagePane1_MouseDown(this, new EventArgs());
                Application.DoEvents();
                // With no subscribers the field is null, and calling it would throw a
                // NullReferenceException.
                if (MouseRightClick_ThumbEvent is object)
                {
                    MouseRightClick_ThumbEvent(this, new EventArgs());
                }
            }
            else if (e.Clicks == 2)
            {
                // Reached only for a button other than right with Clicks equal to 2. A right
                // double press takes the branch above, and a single left press raises nothing.
                if (DoubleClick_ThumbEvent is object)
                {
                    DoubleClick_ThumbEvent(this, new EventArgs());
                }
            }
        }
    }
}
