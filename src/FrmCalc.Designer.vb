<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCalc
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.NumUp1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.NumUp2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numDown2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numDown1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraCalcManager1 = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.components)
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        CType(Me.NumUp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(24, 36)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "RoundUp"
        '
        'NumUp1
        '
        Me.NumUp1.Location = New System.Drawing.Point(102, 36)
        Me.NumUp1.MaskInput = "-nnnnnn.nnnn"
        Me.NumUp1.Name = "NumUp1"
        Me.NumUp1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.NumUp1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NumUp1.Size = New System.Drawing.Size(100, 21)
        Me.NumUp1.TabIndex = 1
        '
        'NumUp2
        '
        Me.NumUp2.Location = New System.Drawing.Point(405, 36)
        Me.NumUp2.MaskInput = "-nnnnnn.nnnn"
        Me.NumUp2.Name = "NumUp2"
        Me.NumUp2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.NumUp2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NumUp2.Size = New System.Drawing.Size(100, 21)
        Me.NumUp2.TabIndex = 3
        '
        'numDown2
        '
        Me.numDown2.Location = New System.Drawing.Point(405, 75)
        Me.numDown2.MaskInput = "-nnnnnn.nnnn"
        Me.numDown2.Name = "numDown2"
        Me.numDown2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.numDown2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numDown2.Size = New System.Drawing.Size(100, 21)
        Me.numDown2.TabIndex = 6
        '
        'numDown1
        '
        Me.numDown1.Location = New System.Drawing.Point(102, 75)
        Me.numDown1.MaskInput = "-nnnnnn.nnnn"
        Me.numDown1.Name = "numDown1"
        Me.numDown1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.numDown1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numDown1.Size = New System.Drawing.Size(100, 21)
        Me.numDown1.TabIndex = 4
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(24, 79)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel2.TabIndex = 5
        Me.UltraLabel2.Text = "RoundDown"
        '
        'UltraCalcManager1
        '
        Me.UltraCalcManager1.ContainingControl = Me
        '
        'UltraButton1
        '
        Me.UltraButton1.Location = New System.Drawing.Point(208, 36)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(75, 23)
        Me.UltraButton1.TabIndex = 2
        Me.UltraButton1.Text = "Calc"
        '
        'UltraButton2
        '
        Me.UltraButton2.Location = New System.Drawing.Point(208, 75)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(75, 23)
        Me.UltraButton2.TabIndex = 5
        Me.UltraButton2.Text = "Calc"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(299, 36)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel3.TabIndex = 8
        Me.UltraLabel3.Text = "RoundUp Result"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(299, 79)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(109, 23)
        Me.UltraLabel4.TabIndex = 9
        Me.UltraLabel4.Text = "RoundDown Result"
        '
        'FrmCalc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 126)
        Me.Controls.Add(Me.UltraButton2)
        Me.Controls.Add(Me.UltraButton1)
        Me.Controls.Add(Me.numDown2)
        Me.Controls.Add(Me.numDown1)
        Me.Controls.Add(Me.NumUp2)
        Me.Controls.Add(Me.NumUp1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Name = "FrmCalc"
        Me.Text = "FrmCalc"
        CType(Me.NumUp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents NumUp1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents NumUp2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numDown2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numDown1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraCalcManager1 As Infragistics.Win.UltraWinCalcManager.UltraCalcManager
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
End Class
