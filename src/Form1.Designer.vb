<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.userInput1textbox = New System.Windows.Forms.NumericUpDown()
        Me.userInput2textbox = New System.Windows.Forms.NumericUpDown()
        Me.symbolLbl = New System.Windows.Forms.Label()
        Me.AnswerLbl = New System.Windows.Forms.Label()
        Me.Seperator = New System.Windows.Forms.Label()
        Me.AddRb = New System.Windows.Forms.RadioButton()
        Me.SubtractRb = New System.Windows.Forms.RadioButton()
        Me.MultiplyRb = New System.Windows.Forms.RadioButton()
        Me.ModulusRb = New System.Windows.Forms.RadioButton()
        Me.ExponentRb = New System.Windows.Forms.RadioButton()
        Me.DivideRb = New System.Windows.Forms.RadioButton()
        Me.CalculateBtn = New System.Windows.Forms.Button()
        Me.ClearBtn = New System.Windows.Forms.Button()
        Me.HelpBtn = New System.Windows.Forms.Button()
        Me.VersionID = New System.Windows.Forms.Label()
        CType(Me.userInput1textbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.userInput2textbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'userInput1textbox
        '
        Me.userInput1textbox.DecimalPlaces = 99
        Me.userInput1textbox.Location = New System.Drawing.Point(62, 12)
        Me.userInput1textbox.Maximum = New Decimal(New Integer() {1241513984, 370409800, 542101, 0})
        Me.userInput1textbox.Minimum = New Decimal(New Integer() {1241513984, 370409800, 542101, -2147483648})
        Me.userInput1textbox.Name = "userInput1textbox"
        Me.userInput1textbox.Size = New System.Drawing.Size(120, 20)
        Me.userInput1textbox.TabIndex = 0
        Me.userInput1textbox.ThousandsSeparator = True
        '
        'userInput2textbox
        '
        Me.userInput2textbox.DecimalPlaces = 99
        Me.userInput2textbox.Location = New System.Drawing.Point(62, 61)
        Me.userInput2textbox.Maximum = New Decimal(New Integer() {1241513984, 370409800, 542101, 0})
        Me.userInput2textbox.Minimum = New Decimal(New Integer() {1241513984, 370409800, 542101, -2147483648})
        Me.userInput2textbox.Name = "userInput2textbox"
        Me.userInput2textbox.Size = New System.Drawing.Size(120, 20)
        Me.userInput2textbox.TabIndex = 1
        Me.userInput2textbox.ThousandsSeparator = True
        '
        'symbolLbl
        '
        Me.symbolLbl.AutoSize = True
        Me.symbolLbl.Location = New System.Drawing.Point(40, 40)
        Me.symbolLbl.Name = "symbolLbl"
        Me.symbolLbl.Size = New System.Drawing.Size(13, 13)
        Me.symbolLbl.TabIndex = 2
        Me.symbolLbl.Text = "[]"
        '
        'AnswerLbl
        '
        Me.AnswerLbl.AutoSize = True
        Me.AnswerLbl.Location = New System.Drawing.Point(96, 107)
        Me.AnswerLbl.Name = "AnswerLbl"
        Me.AnswerLbl.Size = New System.Drawing.Size(13, 13)
        Me.AnswerLbl.TabIndex = 3
        Me.AnswerLbl.Text = "[]"
        '
        'Seperator
        '
        Me.Seperator.AutoSize = True
        Me.Seperator.Location = New System.Drawing.Point(12, 84)
        Me.Seperator.Name = "Seperator"
        Me.Seperator.Size = New System.Drawing.Size(187, 13)
        Me.Seperator.TabIndex = 4
        Me.Seperator.Text = "______________________________"
        '
        'AddRb
        '
        Me.AddRb.AutoSize = True
        Me.AddRb.Location = New System.Drawing.Point(15, 125)
        Me.AddRb.Name = "AddRb"
        Me.AddRb.Size = New System.Drawing.Size(63, 17)
        Me.AddRb.TabIndex = 5
        Me.AddRb.TabStop = True
        Me.AddRb.Text = "Addition"
        Me.AddRb.UseVisualStyleBackColor = True
        '
        'SubtractRb
        '
        Me.SubtractRb.AutoSize = True
        Me.SubtractRb.Location = New System.Drawing.Point(15, 148)
        Me.SubtractRb.Name = "SubtractRb"
        Me.SubtractRb.Size = New System.Drawing.Size(79, 17)
        Me.SubtractRb.TabIndex = 6
        Me.SubtractRb.TabStop = True
        Me.SubtractRb.Text = "Subtraction"
        Me.SubtractRb.UseVisualStyleBackColor = True
        '
        'MultiplyRb
        '
        Me.MultiplyRb.AutoSize = True
        Me.MultiplyRb.Location = New System.Drawing.Point(12, 171)
        Me.MultiplyRb.Name = "MultiplyRb"
        Me.MultiplyRb.Size = New System.Drawing.Size(86, 17)
        Me.MultiplyRb.TabIndex = 7
        Me.MultiplyRb.TabStop = True
        Me.MultiplyRb.Text = "Multiplication"
        Me.MultiplyRb.UseVisualStyleBackColor = True
        '
        'ModulusRb
        '
        Me.ModulusRb.AutoSize = True
        Me.ModulusRb.Location = New System.Drawing.Point(109, 194)
        Me.ModulusRb.Name = "ModulusRb"
        Me.ModulusRb.Size = New System.Drawing.Size(109, 17)
        Me.ModulusRb.TabIndex = 8
        Me.ModulusRb.TabStop = True
        Me.ModulusRb.Text = "Modulus Operator"
        Me.ModulusRb.UseVisualStyleBackColor = True
        '
        'ExponentRb
        '
        Me.ExponentRb.AutoSize = True
        Me.ExponentRb.Location = New System.Drawing.Point(109, 171)
        Me.ExponentRb.Name = "ExponentRb"
        Me.ExponentRb.Size = New System.Drawing.Size(110, 17)
        Me.ExponentRb.TabIndex = 9
        Me.ExponentRb.TabStop = True
        Me.ExponentRb.Text = "Exponential Value"
        Me.ExponentRb.UseVisualStyleBackColor = True
        '
        'DivideRb
        '
        Me.DivideRb.AutoSize = True
        Me.DivideRb.Location = New System.Drawing.Point(12, 194)
        Me.DivideRb.Name = "DivideRb"
        Me.DivideRb.Size = New System.Drawing.Size(62, 17)
        Me.DivideRb.TabIndex = 10
        Me.DivideRb.TabStop = True
        Me.DivideRb.Text = "Division"
        Me.DivideRb.UseVisualStyleBackColor = True
        '
        'CalculateBtn
        '
        Me.CalculateBtn.Location = New System.Drawing.Point(12, 226)
        Me.CalculateBtn.Name = "CalculateBtn"
        Me.CalculateBtn.Size = New System.Drawing.Size(75, 23)
        Me.CalculateBtn.TabIndex = 11
        Me.CalculateBtn.Text = "Calculate"
        Me.CalculateBtn.UseVisualStyleBackColor = True
        '
        'ClearBtn
        '
        Me.ClearBtn.Location = New System.Drawing.Point(197, 226)
        Me.ClearBtn.Name = "ClearBtn"
        Me.ClearBtn.Size = New System.Drawing.Size(75, 23)
        Me.ClearBtn.TabIndex = 12
        Me.ClearBtn.Text = "Clear"
        Me.ClearBtn.UseVisualStyleBackColor = True
        '
        'HelpBtn
        '
        Me.HelpBtn.Location = New System.Drawing.Point(197, 12)
        Me.HelpBtn.Name = "HelpBtn"
        Me.HelpBtn.Size = New System.Drawing.Size(75, 23)
        Me.HelpBtn.TabIndex = 13
        Me.HelpBtn.Text = "Help"
        Me.HelpBtn.UseVisualStyleBackColor = True
        '
        'VersionID
        '
        Me.VersionID.AutoSize = True
        Me.VersionID.Location = New System.Drawing.Point(177, 40)
        Me.VersionID.Name = "VersionID"
        Me.VersionID.Size = New System.Drawing.Size(95, 13)
        Me.VersionID.TabIndex = 14
        Me.VersionID.Text = "Debug Version 1.3"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 261)
        Me.Controls.Add(Me.VersionID)
        Me.Controls.Add(Me.HelpBtn)
        Me.Controls.Add(Me.ClearBtn)
        Me.Controls.Add(Me.CalculateBtn)
        Me.Controls.Add(Me.DivideRb)
        Me.Controls.Add(Me.ExponentRb)
        Me.Controls.Add(Me.ModulusRb)
        Me.Controls.Add(Me.MultiplyRb)
        Me.Controls.Add(Me.SubtractRb)
        Me.Controls.Add(Me.AddRb)
        Me.Controls.Add(Me.Seperator)
        Me.Controls.Add(Me.AnswerLbl)
        Me.Controls.Add(Me.symbolLbl)
        Me.Controls.Add(Me.userInput2textbox)
        Me.Controls.Add(Me.userInput1textbox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Simple Calculator (Windows)"
        CType(Me.userInput1textbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.userInput2textbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents userInput1textbox As NumericUpDown
    Friend WithEvents userInput2textbox As NumericUpDown
    Friend WithEvents symbolLbl As Label
    Friend WithEvents AnswerLbl As Label
    Friend WithEvents Seperator As Label
    Friend WithEvents AddRb As RadioButton
    Friend WithEvents SubtractRb As RadioButton
    Friend WithEvents MultiplyRb As RadioButton
    Friend WithEvents ModulusRb As RadioButton
    Friend WithEvents ExponentRb As RadioButton
    Friend WithEvents DivideRb As RadioButton
    Friend WithEvents CalculateBtn As Button
    Friend WithEvents ClearBtn As Button
    Friend WithEvents HelpBtn As Button
    Friend WithEvents VersionID As Label
End Class
