<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.C1PictureBox1 = New C1.Win.C1Input.C1PictureBox()
        Me.Main_Btn1 = New C1.Win.C1Input.C1Button()
        Me.Main_Btn2 = New C1.Win.C1Input.C1Button()
        Me.Main_Btn3 = New C1.Win.C1Input.C1Button()
        Me.Main_Btn4 = New C1.Win.C1Input.C1Button()
        Me.C1Label1 = New C1.Win.C1Input.C1Label()
        Me.Lang = New C1.Win.C1List.C1Combo()
        CType(Me.C1PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lang, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1PictureBox1
        '
        Me.C1PictureBox1.Image = CType(resources.GetObject("C1PictureBox1.Image"), System.Drawing.Image)
        Me.C1PictureBox1.Location = New System.Drawing.Point(12, 13)
        Me.C1PictureBox1.Name = "C1PictureBox1"
        Me.C1PictureBox1.Size = New System.Drawing.Size(266, 158)
        Me.C1PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.C1PictureBox1.TabIndex = 0
        Me.C1PictureBox1.TabStop = False
        '
        'Main_Btn1
        '
        Me.Main_Btn1.Image = CType(resources.GetObject("Main_Btn1.Image"), System.Drawing.Image)
        Me.Main_Btn1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Main_Btn1.Location = New System.Drawing.Point(296, 67)
        Me.Main_Btn1.Name = "Main_Btn1"
        Me.Main_Btn1.Size = New System.Drawing.Size(176, 40)
        Me.Main_Btn1.TabIndex = 1
        Me.Main_Btn1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Main_Btn1.UseVisualStyleBackColor = True
        Me.Main_Btn1.VisualStyle = CType(7, C1.Win.C1Input.VisualStyle)
        Me.Main_Btn1.VisualStyleBaseStyle = CType(7, C1.Win.C1Input.VisualStyle)
        '
        'Main_Btn2
        '
        Me.Main_Btn2.Image = CType(resources.GetObject("Main_Btn2.Image"), System.Drawing.Image)
        Me.Main_Btn2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Main_Btn2.Location = New System.Drawing.Point(487, 67)
        Me.Main_Btn2.Name = "Main_Btn2"
        Me.Main_Btn2.Size = New System.Drawing.Size(176, 40)
        Me.Main_Btn2.TabIndex = 2
        Me.Main_Btn2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Main_Btn2.UseVisualStyleBackColor = True
        Me.Main_Btn2.VisualStyle = CType(7, C1.Win.C1Input.VisualStyle)
        Me.Main_Btn2.VisualStyleBaseStyle = CType(7, C1.Win.C1Input.VisualStyle)
        '
        'Main_Btn3
        '
        Me.Main_Btn3.Image = CType(resources.GetObject("Main_Btn3.Image"), System.Drawing.Image)
        Me.Main_Btn3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Main_Btn3.Location = New System.Drawing.Point(296, 130)
        Me.Main_Btn3.Name = "Main_Btn3"
        Me.Main_Btn3.Size = New System.Drawing.Size(176, 40)
        Me.Main_Btn3.TabIndex = 3
        Me.Main_Btn3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Main_Btn3.UseVisualStyleBackColor = True
        Me.Main_Btn3.VisualStyle = CType(7, C1.Win.C1Input.VisualStyle)
        Me.Main_Btn3.VisualStyleBaseStyle = CType(7, C1.Win.C1Input.VisualStyle)
        '
        'Main_Btn4
        '
        Me.Main_Btn4.Image = CType(resources.GetObject("Main_Btn4.Image"), System.Drawing.Image)
        Me.Main_Btn4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Main_Btn4.Location = New System.Drawing.Point(487, 130)
        Me.Main_Btn4.Name = "Main_Btn4"
        Me.Main_Btn4.Size = New System.Drawing.Size(176, 40)
        Me.Main_Btn4.TabIndex = 4
        Me.Main_Btn4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Main_Btn4.UseVisualStyleBackColor = True
        Me.Main_Btn4.VisualStyle = CType(7, C1.Win.C1Input.VisualStyle)
        Me.Main_Btn4.VisualStyleBaseStyle = CType(7, C1.Win.C1Input.VisualStyle)
        '
        'C1Label1
        '
        Me.C1Label1.AutoSize = True
        Me.C1Label1.Location = New System.Drawing.Point(293, 13)
        Me.C1Label1.Name = "C1Label1"
        Me.C1Label1.Size = New System.Drawing.Size(190, 13)
        Me.C1Label1.TabIndex = 5
        Me.C1Label1.Tag = Nothing
        Me.C1Label1.Text = "Please Select Language / Dil Seciniz :"
        Me.C1Label1.TextDetached = True
        '
        'Lang
        '
        Me.Lang.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.Lang.Caption = ""
        Me.Lang.CaptionHeight = 17
        Me.Lang.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.Lang.ColumnCaptionHeight = 17
        Me.Lang.ColumnFooterHeight = 17
        Me.Lang.ContentHeight = 15
        Me.Lang.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.Lang.EditorBackColor = System.Drawing.SystemColors.Window
        Me.Lang.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lang.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.Lang.EditorHeight = 15
        Me.Lang.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        Me.Lang.ItemHeight = 15
        Me.Lang.Location = New System.Drawing.Point(293, 37)
        Me.Lang.MatchEntryTimeout = CType(2000, Long)
        Me.Lang.MaxDropDownItems = CType(5, Short)
        Me.Lang.MaxLength = 32767
        Me.Lang.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.Lang.Name = "Lang"
        Me.Lang.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.Lang.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.Lang.Size = New System.Drawing.Size(194, 21)
        Me.Lang.TabIndex = 6
        Me.Lang.VisualStyle = CType(3, C1.Win.C1List.VisualStyle)
        Me.Lang.PropBag = resources.GetString("Lang.PropBag")
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(688, 191)
        Me.Controls.Add(Me.Lang)
        Me.Controls.Add(Me.C1Label1)
        Me.Controls.Add(Me.Main_Btn4)
        Me.Controls.Add(Me.Main_Btn3)
        Me.Controls.Add(Me.Main_Btn2)
        Me.Controls.Add(Me.Main_Btn1)
        Me.Controls.Add(Me.C1PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Plan & Project 2013"
        CType(Me.C1PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1PictureBox1 As C1.Win.C1Input.C1PictureBox
    Friend WithEvents Main_Btn1 As C1.Win.C1Input.C1Button
    Friend WithEvents Main_Btn2 As C1.Win.C1Input.C1Button
    Friend WithEvents Main_Btn3 As C1.Win.C1Input.C1Button
    Friend WithEvents Main_Btn4 As C1.Win.C1Input.C1Button
    Friend WithEvents C1Label1 As C1.Win.C1Input.C1Label
    Friend WithEvents Lang As C1.Win.C1List.C1Combo

End Class
