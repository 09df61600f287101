Imports DevComponents.DotNetBar
Partial Class frmHIEManagement
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHIEManagement))
        Me.sprProblem_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprProblem_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprProblem_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprProblem_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprProblem_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "진단일자"
        Me.sprProblem_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "상병코드"
        Me.sprProblem_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "상병명"
        Me.sprProblem_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProblem_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProblem_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprProblem_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprProblem_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprProblem_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprProblem_Sheet1.Columns.Get(0).Label = "진단일자"
        Me.sprProblem_Sheet1.Columns.Get(0).Tag = "진단일자"
        Me.sprProblem_Sheet1.Columns.Get(0).Width = 85.0!
        Me.sprProblem_Sheet1.Columns.Get(1).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprProblem_Sheet1.Columns.Get(1).Label = "상병코드"
        Me.sprProblem_Sheet1.Columns.Get(1).Tag = "상병코드"
        Me.sprProblem_Sheet1.Columns.Get(1).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprProblem_Sheet1.Columns.Get(1).Width = 107.0!
        Me.sprProblem_Sheet1.Columns.Get(2).HorizontalAlignment = CType(1, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprProblem_Sheet1.Columns.Get(2).Label = "상병명"
        Me.sprProblem_Sheet1.Columns.Get(2).Tag = "상병명"
        Me.sprProblem_Sheet1.Columns.Get(2).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprProblem_Sheet1.Columns.Get(2).Width = 608.0!
        Me.sprProblem_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProblem_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProblem_Sheet1.DefaultStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprProblem_Sheet1.DefaultStyle.Locked = False
        Me.sprProblem_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprProblem_Sheet1.DefaultStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprProblem_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProblem_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProblem_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprProblem_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprProblem_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprProblem_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprProblem_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProblem_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProblem_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprProblem_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprProblem_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprProblem_Sheet1.FilterBarHeaderStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        CType(Me.sprProblem_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.sprProblem_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProblem_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProblem_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprProblem_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprProblem_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprProblem_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprProblem_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProblem_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProblem_Sheet1.SheetCornerStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprProblem_Sheet1.SheetCornerStyle.Locked = False
        Me.sprProblem_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprProblem_Sheet1.SheetCornerStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprProblem_Sheet1.ReferenceStyle = CType(0, FarPoint.Win.Spread.Model.ReferenceStyle)
        '
        'PR_bar
        '
        Me.PR_bar.CanvasColor = System.Drawing.SystemColors.Control
        Me.PR_bar.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PR_bar.DisabledBackColor = System.Drawing.Color.Empty
        Me.PR_bar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PR_bar.Location = New System.Drawing.Point(0, 0)
        Me.PR_bar.Name = "PR_bar"
        Me.PR_bar.Size = New System.Drawing.Size(782, 10)
        Me.PR_bar.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PR_bar.Style.BackColor1.ColorSchemePart = CType(51, DevComponents.DotNetBar.eColorSchemePart)
        Me.PR_bar.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PR_bar.Style.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.PR_bar.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.PR_bar.Style.GradientAngle = 90
        Me.PR_bar.TabIndex = 35
        '
        'SuperTabItem7
        '
        Me.SuperTabItem7.GlobalItem = False
        Me.SuperTabItem7.Name = "SuperTabItem7"
        Me.SuperTabItem7.Text = "수술내역"
        '
        'frmHIEManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1285, 801)
        Me.Controls.Add(Me.pnlR)
        Me.Controls.Add(Me.pnlLeftB)
        Me.Controls.Add(Me.pnlTop02)
        Me.Controls.Add(Me.pnlTop01)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHIEManagement"
        Me.Text = "진료정보교류 송수신리스트"
        Me.pnlTop01.ResumeLayout(False)
        Me.pnlTop01.PerformLayout()
        Me.cszStatus01.ResumeLayout(False)
        Me.cszStatus02.ResumeLayout(False)
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop02.ResumeLayout(False)
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cszInjuk.ResumeLayout(False)
        Me.pnlLeftB.ResumeLayout(False)
        Me.pnlLeft02.ResumeLayout(False)
        CType(Me.sprPatList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPatList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLeft01.ResumeLayout(False)
        CType(Me.tabHie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabHie.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        CType(Me.sprList01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sprList01Right.ResumeLayout(False)
        CType(Me.sprList01_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        CType(Me.sprList02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList02_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel4.ResumeLayout(False)
        CType(Me.sprList03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList03_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlR.ResumeLayout(False)
        Me.pnlRightB02.ResumeLayout(False)
        Me.pnlRight02.ResumeLayout(False)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.sprPACS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPACS_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.sprAttachFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAttachFile_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRight01.ResumeLayout(False)
        Me.pnlRightB01.ResumeLayout(False)
        Me.grpER05.ResumeLayout(False)
        Me.grpER04.ResumeLayout(False)
        CType(Me.tabEtc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEtc.ResumeLayout(False)
        Me.SuperTabControlPanel3.ResumeLayout(False)
        CType(Me.sprProcedure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprProcedure_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel10.ResumeLayout(False)
        CType(Me.sprInfection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprInfection_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel9.ResumeLayout(False)
        CType(Me.sprVitalSign, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprVitalSign_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel8.ResumeLayout(False)
        CType(Me.sprImmunization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprImmunization_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel11.ResumeLayout(False)
        CType(Me.sprAllergy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAllergy_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpER03.ResumeLayout(False)
        CType(Me.sprLaboratory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprLaboratory_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpER02.ResumeLayout(False)
        CType(Me.sprMedication, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprMedication_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpER01.ResumeLayout(False)
        CType(Me.sprProblem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprProblem_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
