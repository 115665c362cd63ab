<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Excell_GunTop
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Excell_GunTop))
        Me.Exc_DayFlx = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Exc_Btn1 = New C1.Win.C1Input.C1Button()
        Me.C1D = New C1.C1Preview.C1PrintDocument()
        Me.C1Pane = New C1.Win.C1Preview.C1PreviewPane()
        Me.Exc_Btn2 = New C1.Win.C1Input.C1Button()
        CType(Me.Exc_DayFlx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Pane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Exc_DayFlx
        '
        Me.Exc_DayFlx.ColumnInfo = "10,1,0,0,0,105,Columns:0{Width:51;}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Width:224;}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Width:33;}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Exc_DayFlx.Location = New System.Drawing.Point(2, 2)
        Me.Exc_DayFlx.Name = "Exc_DayFlx"
        Me.Exc_DayFlx.Rows.Count = 1
        Me.Exc_DayFlx.Rows.DefaultSize = 19
        Me.Exc_DayFlx.Size = New System.Drawing.Size(318, 387)
        Me.Exc_DayFlx.TabIndex = 0
        Me.Exc_DayFlx.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        '
        'Exc_Btn1
        '
        Me.Exc_Btn1.Image = CType(resources.GetObject("Exc_Btn1.Image"), System.Drawing.Image)
        Me.Exc_Btn1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Exc_Btn1.Location = New System.Drawing.Point(555, 348)
        Me.Exc_Btn1.Name = "Exc_Btn1"
        Me.Exc_Btn1.Size = New System.Drawing.Size(98, 30)
        Me.Exc_Btn1.TabIndex = 1
        Me.Exc_Btn1.Text = "Excell"
        Me.Exc_Btn1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Exc_Btn1.UseVisualStyleBackColor = True
        Me.Exc_Btn1.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Silver
        Me.Exc_Btn1.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Silver
        '
        'C1D
        '
        Me.C1D.DocumentInfo.Creator = "DALRARA"
        Me.C1D.PageLayouts.Default.PageSettings = New C1.C1Preview.C1PageSettings(False, System.Drawing.Printing.PaperKind.A4, False, ".", ".", ".", ".", System.Drawing.Printing.PaperSourceKind.Upper, 0, Nothing, System.Drawing.Printing.PrinterResolutionKind.Custom, 600, 600)
        '
        'C1Pane
        '
        Me.C1Pane.Document = Me.C1D
        Me.C1Pane.Location = New System.Drawing.Point(335, 2)
        Me.C1Pane.Name = "C1Pane"
        Me.C1Pane.Size = New System.Drawing.Size(312, 322)
        Me.C1Pane.TabIndex = 2
        '
        'Exc_Btn2
        '
        Me.Exc_Btn2.Location = New System.Drawing.Point(326, 348)
        Me.Exc_Btn2.Name = "Exc_Btn2"
        Me.Exc_Btn2.Size = New System.Drawing.Size(98, 30)
        Me.Exc_Btn2.TabIndex = 3
        Me.Exc_Btn2.Text = "Yazdır"
        Me.Exc_Btn2.UseVisualStyleBackColor = True
        Me.Exc_Btn2.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Silver
        Me.Exc_Btn2.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Silver
        '
        'Excell_GunTop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(659, 390)
        Me.Controls.Add(Me.Exc_Btn2)
        Me.Controls.Add(Me.C1Pane)
        Me.Controls.Add(Me.Exc_Btn1)
        Me.Controls.Add(Me.Exc_DayFlx)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Excell_GunTop"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GünTop"
        CType(Me.Exc_DayFlx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Pane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Exc_DayFlx As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Exc_Btn1 As C1.Win.C1Input.C1Button
    Friend WithEvents C1D As C1.C1Preview.C1PrintDocument
    Friend WithEvents C1Pane As C1.Win.C1Preview.C1PreviewPane
    Friend WithEvents Exc_Btn2 As C1.Win.C1Input.C1Button

End Class
