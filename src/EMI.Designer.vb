<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EMI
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EMI))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Principal = New System.Windows.Forms.TextBox()
        Me.Rate = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LoanTerm = New System.Windows.Forms.TextBox()
        Me.Term = New System.Windows.Forms.Label()
        Me.Year = New System.Windows.Forms.RadioButton()
        Me.Month = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MEMI = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TIP = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TP = New System.Windows.Forms.Label()
        Me.Logo = New System.Windows.Forms.PictureBox()
        Me.InfoButton = New System.Windows.Forms.PictureBox()
        Me.EMICalcToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.ClipboardButton = New System.Windows.Forms.PictureBox()
        Me.FBLikeButton = New System.Windows.Forms.PictureBox()
        Me.Save = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClipboardButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FBLikeButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Save, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Cambria", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 25)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Loan Amount"
        '
        'Principal
        '
        Me.Principal.Font = New System.Drawing.Font("Cambria", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Principal.Location = New System.Drawing.Point(209, 24)
        Me.Principal.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Principal.MaxLength = 17
        Me.Principal.Name = "Principal"
        Me.Principal.Size = New System.Drawing.Size(177, 39)
        Me.Principal.TabIndex = 1
        Me.Principal.Text = "1000000"
        Me.EMICalcToolTips.SetToolTip(Me.Principal, "Enter Loan Amount")
        '
        'Rate
        '
        Me.Rate.Font = New System.Drawing.Font("Cambria", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rate.Location = New System.Drawing.Point(209, 79)
        Me.Rate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Rate.MaxLength = 5
        Me.Rate.Name = "Rate"
        Me.Rate.Size = New System.Drawing.Size(116, 39)
        Me.Rate.TabIndex = 3
        Me.Rate.Text = "10.5"
        Me.EMICalcToolTips.SetToolTip(Me.Rate, "Enter Interest Rate in %")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Cambria", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 80)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(164, 32)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Interest Rate"
        '
        'LoanTerm
        '
        Me.LoanTerm.Font = New System.Drawing.Font("Cambria", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoanTerm.Location = New System.Drawing.Point(209, 134)
        Me.LoanTerm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LoanTerm.MaxLength = 4
        Me.LoanTerm.Name = "LoanTerm"
        Me.LoanTerm.Size = New System.Drawing.Size(116, 39)
        Me.LoanTerm.TabIndex = 5
        Me.LoanTerm.Text = "10"
        Me.EMICalcToolTips.SetToolTip(Me.LoanTerm, "Enter Loan Term")
        '
        'Term
        '
        Me.Term.AutoSize = True
        Me.Term.BackColor = System.Drawing.Color.Transparent
        Me.Term.Font = New System.Drawing.Font("Cambria", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Term.Location = New System.Drawing.Point(14, 135)
        Me.Term.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Term.Name = "Term"
        Me.Term.Size = New System.Drawing.Size(137, 32)
        Me.Term.TabIndex = 4
        Me.Term.Text = "Loan Term"
        '
        'Year
        '
        Me.Year.AutoSize = True
        Me.Year.BackColor = System.Drawing.Color.Transparent
        Me.Year.Checked = True
        Me.Year.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Year.Location = New System.Drawing.Point(332, 135)
        Me.Year.Name = "Year"
        Me.Year.Size = New System.Drawing.Size(54, 20)
        Me.Year.TabIndex = 6
        Me.Year.TabStop = True
        Me.Year.Text = "Years"
        Me.Year.UseVisualStyleBackColor = False
        '
        'Month
        '
        Me.Month.AutoSize = True
        Me.Month.BackColor = System.Drawing.Color.Transparent
        Me.Month.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Month.Location = New System.Drawing.Point(332, 154)
        Me.Month.Name = "Month"
        Me.Month.Size = New System.Drawing.Size(62, 20)
        Me.Month.TabIndex = 7
        Me.Month.Text = "Months"
        Me.Month.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Enabled = False
        Me.Label3.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(273, 32)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Monthly Payment (EMI)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MEMI
        '
        Me.MEMI.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MEMI.Location = New System.Drawing.Point(17, 42)
        Me.MEMI.Name = "MEMI"
        Me.MEMI.Size = New System.Drawing.Size(273, 32)
        Me.MEMI.TabIndex = 9
        Me.MEMI.Text = "Monthly Payment (EMI)"
        Me.MEMI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(332, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 22)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "% p.a."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.MEMI)
        Me.Panel1.Location = New System.Drawing.Point(427, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(301, 82)
        Me.Panel1.TabIndex = 17
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.TIP)
        Me.Panel2.Location = New System.Drawing.Point(427, 106)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(301, 82)
        Me.Panel2.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.Enabled = False
        Me.Label8.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(17, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(273, 32)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Total Interest Payable"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TIP
        '
        Me.TIP.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TIP.Location = New System.Drawing.Point(17, 42)
        Me.TIP.Name = "TIP"
        Me.TIP.Size = New System.Drawing.Size(273, 32)
        Me.TIP.TabIndex = 9
        Me.TIP.Text = "Total Interest Payable"
        Me.TIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.TP)
        Me.Panel3.Location = New System.Drawing.Point(427, 187)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(301, 114)
        Me.Panel3.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.Enabled = False
        Me.Label6.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(17, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(273, 64)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Total Payment" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Principal + Interest)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TP
        '
        Me.TP.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP.Location = New System.Drawing.Point(17, 74)
        Me.TP.Name = "TP"
        Me.TP.Size = New System.Drawing.Size(273, 32)
        Me.TP.TabIndex = 9
        Me.TP.Text = "Total Payment"
        Me.TP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Logo
        '
        Me.Logo.BackColor = System.Drawing.Color.Transparent
        Me.Logo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Logo.Image = My.Resources.Resources.smallheader
        Me.Logo.Location = New System.Drawing.Point(20, 187)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(365, 114)
        Me.Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Logo.TabIndex = 20
        Me.Logo.TabStop = False
        Me.EMICalcToolTips.SetToolTip(Me.Logo, "Visit Fernwick.example")
        '
        'InfoButton
        '
        Me.InfoButton.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoButton.Image = CType(resources.GetObject("InfoButton.Image"), System.Drawing.Image)
        Me.InfoButton.Location = New System.Drawing.Point(736, 24)
        Me.InfoButton.Name = "InfoButton"
        Me.InfoButton.Size = New System.Drawing.Size(24, 24)
        Me.InfoButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.InfoButton.TabIndex = 21
        Me.InfoButton.TabStop = False
        Me.EMICalcToolTips.SetToolTip(Me.InfoButton, "About EMI Calculator")
        '
        'ClipboardButton
        '
        Me.ClipboardButton.BackColor = System.Drawing.Color.Transparent
        Me.ClipboardButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ClipboardButton.Image = CType(resources.GetObject("ClipboardButton.Image"), System.Drawing.Image)
        Me.ClipboardButton.Location = New System.Drawing.Point(736, 277)
        Me.ClipboardButton.Name = "ClipboardButton"
        Me.ClipboardButton.Size = New System.Drawing.Size(24, 24)
        Me.ClipboardButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.ClipboardButton.TabIndex = 22
        Me.ClipboardButton.TabStop = False
        Me.EMICalcToolTips.SetToolTip(Me.ClipboardButton, "Copy EMI Details to Clipboard")
        '
        'FBLikeButton
        '
        Me.FBLikeButton.BackColor = System.Drawing.Color.Transparent
        Me.FBLikeButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FBLikeButton.Image = CType(resources.GetObject("FBLikeButton.Image"), System.Drawing.Image)
        Me.FBLikeButton.Location = New System.Drawing.Point(736, 54)
        Me.FBLikeButton.Name = "FBLikeButton"
        Me.FBLikeButton.Size = New System.Drawing.Size(24, 24)
        Me.FBLikeButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.FBLikeButton.TabIndex = 23
        Me.FBLikeButton.TabStop = False
        Me.EMICalcToolTips.SetToolTip(Me.FBLikeButton, "Like us on Facebook")
        '
        'Save
        '
        Me.Save.BackColor = System.Drawing.Color.Transparent
        Me.Save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Save.Image = CType(resources.GetObject("Save.Image"), System.Drawing.Image)
        Me.Save.Location = New System.Drawing.Point(736, 247)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(24, 24)
        Me.Save.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Save.TabIndex = 24
        Me.Save.TabStop = False
        Me.EMICalcToolTips.SetToolTip(Me.Save, "Save EMI Calculation")
        '
        'EMI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 22.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(772, 321)
        Me.Controls.Add(Me.Save)
        Me.Controls.Add(Me.FBLikeButton)
        Me.Controls.Add(Me.ClipboardButton)
        Me.Controls.Add(Me.InfoButton)
        Me.Controls.Add(Me.Logo)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Month)
        Me.Controls.Add(Me.Year)
        Me.Controls.Add(Me.LoanTerm)
        Me.Controls.Add(Me.Term)
        Me.Controls.Add(Me.Rate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Principal)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(778, 350)
        Me.MinimumSize = New System.Drawing.Size(778, 350)
        Me.Name = "EMI"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EMI Calculator"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClipboardButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FBLikeButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Save, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Principal As System.Windows.Forms.TextBox
    Friend WithEvents Rate As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LoanTerm As System.Windows.Forms.TextBox
    Friend WithEvents Term As System.Windows.Forms.Label
    Friend WithEvents Year As System.Windows.Forms.RadioButton
    Friend WithEvents Month As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MEMI As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TIP As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TP As System.Windows.Forms.Label
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents InfoButton As System.Windows.Forms.PictureBox
    Friend WithEvents EMICalcToolTips As System.Windows.Forms.ToolTip
    Friend WithEvents ClipboardButton As System.Windows.Forms.PictureBox
    Friend WithEvents FBLikeButton As System.Windows.Forms.PictureBox
    Friend WithEvents Save As System.Windows.Forms.PictureBox

End Class
