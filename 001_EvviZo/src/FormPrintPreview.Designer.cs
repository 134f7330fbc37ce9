namespace EvviZo
{
    partial class FormPrintPreview
    {
        /// <summary> 
        /// 必要なデザイナ変数です。
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary> 
        /// 使用中のリソースをすべてクリーンアップします。
        /// </summary>
        /// <param name="disposing">マネージ リソースが破棄される場合 true、破棄されない場合は false です。</param>
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && (components != null))
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        #region Windows フォーム デザイナで生成されたコード

        /// <summary>
        /// デザイナ サポートに必要なメソッドです。このメソッドの内容を
        /// コード エディタで変更しないでください。
        /// </summary>
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormPrintPreview));
            this.C1PrintPreviewControl1 = new C1.Win.C1Preview.C1PrintPreviewControl();
            ((System.ComponentModel.ISupportInitialize)(this.C1PrintPreviewControl1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.C1PrintPreviewControl1.PreviewPane)).BeginInit();
            this.C1PrintPreviewControl1.SuspendLayout();
            this.SuspendLayout();
            // 
            // C1PrintPreviewControl1
            // 
            this.C1PrintPreviewControl1.AvailablePreviewActions = ((C1.Win.C1Preview.C1PreviewActionFlags)(((((((((((C1.Win.C1Preview.C1PreviewActionFlags.Open | C1.Win.C1Preview.C1PreviewActionFlags.PageSetup)
                        | C1.Win.C1Preview.C1PreviewActionFlags.Print)
                        | C1.Win.C1Preview.C1PreviewActionFlags.Close)
                        | C1.Win.C1Preview.C1PreviewActionFlags.SwitchReflow)
                        | C1.Win.C1Preview.C1PreviewActionFlags.Search)
                        | C1.Win.C1Preview.C1PreviewActionFlags.HandTool)
                        | C1.Win.C1Preview.C1PreviewActionFlags.Save)
                        | C1.Win.C1Preview.C1PreviewActionFlags.ZoomIn)
                        | C1.Win.C1Preview.C1PreviewActionFlags.ZoomOut)
                        | C1.Win.C1Preview.C1PreviewActionFlags.Zoom)));
            this.C1PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.C1PrintPreviewControl1.Location = new System.Drawing.Point(0, 0);
            this.C1PrintPreviewControl1.Name = "C1PrintPreviewControl1";
            this.C1PrintPreviewControl1.NavigationPanelVisible = false;
            // 
            // 
            // 
            this.C1PrintPreviewControl1.PreviewOutlineView.Dock = System.Windows.Forms.DockStyle.Fill;
            this.C1PrintPreviewControl1.PreviewOutlineView.Location = new System.Drawing.Point(0, 0);
            this.C1PrintPreviewControl1.PreviewOutlineView.Name = "PreviewOutlineView";
            this.C1PrintPreviewControl1.PreviewOutlineView.Size = new System.Drawing.Size(165, 427);
            this.C1PrintPreviewControl1.PreviewOutlineView.TabIndex = 0;
            this.C1PrintPreviewControl1.PreviewOutlineView.Visible = false;
            // 
            // 
            // 
            this.C1PrintPreviewControl1.PreviewPane.IntegrateExternalTools = true;
            this.C1PrintPreviewControl1.PreviewPane.TabIndex = 0;
            // 
            // 
            // 
            this.C1PrintPreviewControl1.PreviewTextSearchPanel.Dock = System.Windows.Forms.DockStyle.Right;
            this.C1PrintPreviewControl1.PreviewTextSearchPanel.Location = new System.Drawing.Point(563, 0);
            this.C1PrintPreviewControl1.PreviewTextSearchPanel.MinimumSize = new System.Drawing.Size(200, 240);
            this.C1PrintPreviewControl1.PreviewTextSearchPanel.Name = "PreviewTextSearchPanel";
            this.C1PrintPreviewControl1.PreviewTextSearchPanel.Size = new System.Drawing.Size(200, 496);
            this.C1PrintPreviewControl1.PreviewTextSearchPanel.TabIndex = 0;
            this.C1PrintPreviewControl1.PreviewTextSearchPanel.Visible = false;
            // 
            // 
            // 
            this.C1PrintPreviewControl1.PreviewThumbnailView.Dock = System.Windows.Forms.DockStyle.Fill;
            this.C1PrintPreviewControl1.PreviewThumbnailView.Location = new System.Drawing.Point(0, 0);
            this.C1PrintPreviewControl1.PreviewThumbnailView.Name = "PreviewThumbnailView";
            this.C1PrintPreviewControl1.PreviewThumbnailView.Size = new System.Drawing.Size(165, 427);
            this.C1PrintPreviewControl1.PreviewThumbnailView.TabIndex = 0;
            this.C1PrintPreviewControl1.PreviewThumbnailView.UseImageAsThumbnail = false;
            this.C1PrintPreviewControl1.PreviewThumbnailView.Visible = false;
            this.C1PrintPreviewControl1.Size = new System.Drawing.Size(961, 691);
            this.C1PrintPreviewControl1.StatusBarVisible = false;
            this.C1PrintPreviewControl1.TabIndex = 2;
            this.C1PrintPreviewControl1.Text = "C1PrintPreviewControl1";
            this.C1PrintPreviewControl1.ToolBars.File.Open.Image = ((System.Drawing.Image)(resources.GetObject("C1PrintPreviewControl1.FileToolBar.Open.Image")));
            this.C1PrintPreviewControl1.ToolBars.File.Open.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.C1PrintPreviewControl1.ToolBars.File.Open.Name = "Open";
            this.C1PrintPreviewControl1.ToolBars.File.Open.Size = new System.Drawing.Size(32, 22);
            this.C1PrintPreviewControl1.ToolBars.File.Open.Tag = "PreviewToolBarButtonOpenFile";
            this.C1PrintPreviewControl1.ToolBars.File.Open.ToolTipText = "ファイルを開く";
            this.C1PrintPreviewControl1.ToolBars.File.Open.Visible = false;
            this.C1PrintPreviewControl1.ToolBars.File.PageSetup.Image = ((System.Drawing.Image)(resources.GetObject("C1PrintPreviewControl1.FileToolBar.PageSetup.Image")));
            this.C1PrintPreviewControl1.ToolBars.File.PageSetup.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.C1PrintPreviewControl1.ToolBars.File.PageSetup.Name = "PageSetup";
            this.C1PrintPreviewControl1.ToolBars.File.PageSetup.Size = new System.Drawing.Size(23, 22);
            this.C1PrintPreviewControl1.ToolBars.File.PageSetup.Tag = "PreviewToolBarButtonPageSetup";
            this.C1PrintPreviewControl1.ToolBars.File.PageSetup.ToolTipText = "レイアウトを変更する";
            this.C1PrintPreviewControl1.ToolBars.File.PageSetup.Visible = false;
            this.C1PrintPreviewControl1.ToolBars.File.Reflow.Image = ((System.Drawing.Image)(resources.GetObject("C1PrintPreviewControl1.FileToolBar.Reflow.Image")));
            this.C1PrintPreviewControl1.ToolBars.File.Reflow.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.C1PrintPreviewControl1.ToolBars.File.Reflow.Name = "Reflow";
            this.C1PrintPreviewControl1.ToolBars.File.Reflow.Size = new System.Drawing.Size(23, 22);
            this.C1PrintPreviewControl1.ToolBars.File.Reflow.Tag = "PreviewToolBarButtonReflow";
            this.C1PrintPreviewControl1.ToolBars.File.Reflow.ToolTipText = "画面に合わせる";
            this.C1PrintPreviewControl1.ToolBars.File.Reflow.Visible = false;
            this.C1PrintPreviewControl1.ToolBars.File.Save.Image = ((System.Drawing.Image)(resources.GetObject("C1PrintPreviewControl1.FileToolBar.Save.Image")));
            this.C1PrintPreviewControl1.ToolBars.File.Save.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.C1PrintPreviewControl1.ToolBars.File.Save.Name = "Save";
            this.C1PrintPreviewControl1.ToolBars.File.Save.Size = new System.Drawing.Size(23, 22);
            this.C1PrintPreviewControl1.ToolBars.File.Save.Tag = "PreviewToolBarButtonSaveFile";
            this.C1PrintPreviewControl1.ToolBars.File.Save.ToolTipText = "ファイルを保存する";
            this.C1PrintPreviewControl1.ToolBars.File.Save.Visible = false;
            this.C1PrintPreviewControl1.ToolBars.Navigation.HistoryNext.Image = ((System.Drawing.Image)(resources.GetObject("C1PrintPreviewControl1.NavigationToolBar.HistoryNext.Image")));
            this.C1PrintPreviewControl1.ToolBars.Navigation.HistoryNext.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.C1PrintPreviewControl1.ToolBars.Navigation.HistoryNext.Name = "HistoryNext";
            this.C1PrintPreviewControl1.ToolBars.Navigation.HistoryNext.Size = new System.Drawing.Size(32, 22);
            this.C1PrintPreviewControl1.ToolBars.Navigation.HistoryNext.Tag = "PreviewToolBarButtonNextLocation";
            this.C1PrintPreviewControl1.ToolBars.Navigation.HistoryNext.ToolTipText = "次の場所";
            this.C1PrintPreviewControl1.ToolBars.Navigation.HistoryNext.Visible = false;
            this.C1PrintPreviewControl1.ToolBars.Navigation.HistoryPrev.Image = ((System.Drawing.Image)(resources.GetObject("C1PrintPreviewControl1.NavigationToolBar.HistoryPrev.Image")));
            this.C1PrintPreviewControl1.ToolBars.Navigation.HistoryPrev.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.C1PrintPreviewControl1.ToolBars.Navigation.HistoryPrev.Name = "HistoryPrev";
            this.C1PrintPreviewControl1.ToolBars.Navigation.HistoryPrev.Size = new System.Drawing.Size(32, 22);
            this.C1PrintPreviewControl1.ToolBars.Navigation.HistoryPrev.Tag = "PreviewToolBarButtonPreviousLocation";
            this.C1PrintPreviewControl1.ToolBars.Navigation.HistoryPrev.ToolTipText = "前の場所";
            this.C1PrintPreviewControl1.ToolBars.Navigation.HistoryPrev.Visible = false;
            this.C1PrintPreviewControl1.ToolBars.Navigation.ToolTipPageNo = null;
            this.C1PrintPreviewControl1.ToolBars.Page.Continuous.Checked = true;
            this.C1PrintPreviewControl1.ToolBars.Page.Continuous.CheckState = System.Windows.Forms.CheckState.Checked;
            this.C1PrintPreviewControl1.ToolBars.Page.Continuous.Image = ((System.Drawing.Image)(resources.GetObject("C1PrintPreviewControl1.PageToolBar.Continuous.Image")));
            this.C1PrintPreviewControl1.ToolBars.Page.Continuous.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.C1PrintPreviewControl1.ToolBars.Page.Continuous.Name = "Continuous";
            this.C1PrintPreviewControl1.ToolBars.Page.Continuous.Size = new System.Drawing.Size(23, 22);
            this.C1PrintPreviewControl1.ToolBars.Page.Continuous.Tag = "PreviewToolBarButtonContinuous";
            this.C1PrintPreviewControl1.ToolBars.Page.Continuous.ToolTipText = "連続ページ";
            this.C1PrintPreviewControl1.ToolBars.Page.Continuous.Visible = false;
            this.C1PrintPreviewControl1.ToolBars.Page.Facing.Image = ((System.Drawing.Image)(resources.GetObject("C1PrintPreviewControl1.PageToolBar.Facing.Image")));
            this.C1PrintPreviewControl1.ToolBars.Page.Facing.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.C1PrintPreviewControl1.ToolBars.Page.Facing.Name = "Facing";
            this.C1PrintPreviewControl1.ToolBars.Page.Facing.Size = new System.Drawing.Size(23, 22);
            this.C1PrintPreviewControl1.ToolBars.Page.Facing.Tag = "PreviewToolBarButtonFacing";
            this.C1PrintPreviewControl1.ToolBars.Page.Facing.ToolTipText = "見開きページ";
            this.C1PrintPreviewControl1.ToolBars.Page.Facing.Visible = false;
            this.C1PrintPreviewControl1.ToolBars.Page.FacingContinuous.Image = ((System.Drawing.Image)(resources.GetObject("C1PrintPreviewControl1.PageToolBar.FacingContinuous.Image")));
            this.C1PrintPreviewControl1.ToolBars.Page.FacingContinuous.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.C1PrintPreviewControl1.ToolBars.Page.FacingContinuous.Name = "FacingContinuous";
            this.C1PrintPreviewControl1.ToolBars.Page.FacingContinuous.Size = new System.Drawing.Size(23, 22);
            this.C1PrintPreviewControl1.ToolBars.Page.FacingContinuous.Tag = "PreviewToolBarButtonFacingContinuous";
            this.C1PrintPreviewControl1.ToolBars.Page.FacingContinuous.ToolTipText = "連続見開きページ";
            this.C1PrintPreviewControl1.ToolBars.Page.FacingContinuous.Visible = false;
            this.C1PrintPreviewControl1.ToolBars.Page.Single.Image = ((System.Drawing.Image)(resources.GetObject("C1PrintPreviewControl1.PageToolBar.Single.Image")));
            this.C1PrintPreviewControl1.ToolBars.Page.Single.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.C1PrintPreviewControl1.ToolBars.Page.Single.Name = "Single";
            this.C1PrintPreviewControl1.ToolBars.Page.Single.Size = new System.Drawing.Size(23, 22);
            this.C1PrintPreviewControl1.ToolBars.Page.Single.Tag = "PreviewToolBarButtonSingle";
            this.C1PrintPreviewControl1.ToolBars.Page.Single.ToolTipText = "ページ単位";
            this.C1PrintPreviewControl1.ToolBars.Page.Single.Visible = false;
            this.C1PrintPreviewControl1.ToolBars.Text.Find.Image = ((System.Drawing.Image)(resources.GetObject("C1PrintPreviewControl1.TextToolBar.Find.Image")));
            this.C1PrintPreviewControl1.ToolBars.Text.Find.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.C1PrintPreviewControl1.ToolBars.Text.Find.Name = "Find";
            this.C1PrintPreviewControl1.ToolBars.Text.Find.Size = new System.Drawing.Size(23, 22);
            this.C1PrintPreviewControl1.ToolBars.Text.Find.Tag = "PreviewToolBarButtonDisabledFind";
            this.C1PrintPreviewControl1.ToolBars.Text.Find.ToolTipText = "検索";
            this.C1PrintPreviewControl1.ToolBars.Text.Find.Visible = false;
            this.C1PrintPreviewControl1.ToolBars.Text.Hand.Checked = true;
            this.C1PrintPreviewControl1.ToolBars.Text.Hand.CheckState = System.Windows.Forms.CheckState.Checked;
            this.C1PrintPreviewControl1.ToolBars.Text.Hand.Image = ((System.Drawing.Image)(resources.GetObject("C1PrintPreviewControl1.TextToolBar.Hand.Image")));
            this.C1PrintPreviewControl1.ToolBars.Text.Hand.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.C1PrintPreviewControl1.ToolBars.Text.Hand.Name = "Hand";
            this.C1PrintPreviewControl1.ToolBars.Text.Hand.Size = new System.Drawing.Size(23, 22);
            this.C1PrintPreviewControl1.ToolBars.Text.Hand.Tag = "PreviewToolBarButtonHAndTool";
            this.C1PrintPreviewControl1.ToolBars.Text.Hand.ToolTipText = "手のひらツール";
            this.C1PrintPreviewControl1.ToolBars.Text.Hand.Visible = false;
            this.C1PrintPreviewControl1.ToolBars.Text.SelectText.Image = ((System.Drawing.Image)(resources.GetObject("C1PrintPreviewControl1.TextToolBar.SelectText.Image")));
            this.C1PrintPreviewControl1.ToolBars.Text.SelectText.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.C1PrintPreviewControl1.ToolBars.Text.SelectText.Name = "SelectText";
            this.C1PrintPreviewControl1.ToolBars.Text.SelectText.Size = new System.Drawing.Size(23, 22);
            this.C1PrintPreviewControl1.ToolBars.Text.SelectText.Tag = "PreviewToolBarButtonSelectText";
            this.C1PrintPreviewControl1.ToolBars.Text.SelectText.ToolTipText = "テキスト選択ツール";
            this.C1PrintPreviewControl1.ToolBars.Text.SelectText.Visible = false;
            // 
            // FormPrint
            // 
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.ClientSize = new System.Drawing.Size(961, 691);
            this.Controls.Add(this.C1PrintPreviewControl1);
            this.Name = "FormPrint";
            this.ShowIcon = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "印刷プレビュー";
            ((System.ComponentModel.ISupportInitialize)(this.C1PrintPreviewControl1.PreviewPane)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.C1PrintPreviewControl1)).EndInit();
            this.C1PrintPreviewControl1.ResumeLayout(false);
            this.C1PrintPreviewControl1.PerformLayout();
            this.ResumeLayout(false);

        }
        #endregion

        internal virtual C1.Win.C1Preview.C1PrintPreviewControl C1PrintPreviewControl1
        {
            get
            {
                return _C1PrintPreviewControl1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                C1.Win.C1Preview.PreviewPrintEventHandler obj = new C1.Win.C1Preview.PreviewPrintEventHandler(C1PrintPreviewControl1_PreviewPrint);
                if (_C1PrintPreviewControl1 != null)
                {
                    _C1PrintPreviewControl1.PreviewPane.PreviewPrint -= obj;
                }
                _C1PrintPreviewControl1 = value;
                if (_C1PrintPreviewControl1 != null)
                {
                    _C1PrintPreviewControl1.PreviewPane.PreviewPrint += obj;
                }
            }
        }
        private System.Drawing.Printing.PrintDocument printdoc
        {
            get { return _printdoc; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.Drawing.Printing.PrintPageEventHandler obj = new System.Drawing.Printing.PrintPageEventHandler(this.pd_PrintPage);
                if (_printdoc != null)
                {
                    _printdoc.PrintPage -= obj;
                }
                _printdoc = value;
                if (_printdoc != null)
                {
                    _printdoc.PrintPage += obj;
                }
            }
        }
    }
}
