<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrandtl_Colebrock
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtQuerschnitt = New System.Windows.Forms.TextBox()
        Me.txtGefaelle = New System.Windows.Forms.TextBox()
        Me.cbxKb = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnBerechne = New System.Windows.Forms.Button()
        Me.txtQ = New System.Windows.Forms.TextBox()
        Me.txtV = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtHd07 = New System.Windows.Forms.RadioButton()
        Me.rbtHd1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtQuerschnitt
        '
        Me.txtQuerschnitt.Location = New System.Drawing.Point(56, 77)
        Me.txtQuerschnitt.Name = "txtQuerschnitt"
        Me.txtQuerschnitt.Size = New System.Drawing.Size(129, 20)
        Me.txtQuerschnitt.TabIndex = 0
        '
        'txtGefaelle
        '
        Me.txtGefaelle.Location = New System.Drawing.Point(56, 125)
        Me.txtGefaelle.Name = "txtGefaelle"
        Me.txtGefaelle.Size = New System.Drawing.Size(129, 20)
        Me.txtGefaelle.TabIndex = 1
        '
        'cbxKb
        '
        Me.cbxKb.FormattingEnabled = True
        Me.cbxKb.Items.AddRange(New Object() {"0,25", "0,4", "1,0", "1,5"})
        Me.cbxKb.Location = New System.Drawing.Point(56, 174)
        Me.cbxKb.Name = "cbxKb"
        Me.cbxKb.Size = New System.Drawing.Size(129, 21)
        Me.cbxKb.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(53, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Leitungsquerschnitt in mm"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(53, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Leitungsgefälle in ‰"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(56, 158)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "kb in mm"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(33, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(173, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Hydraulische Leistungsberechnung"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(73, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "von Kreisprofilrohren"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(67, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(118, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "nach Prandtl-Colebrock"
        '
        'btnBerechne
        '
        Me.btnBerechne.Location = New System.Drawing.Point(81, 292)
        Me.btnBerechne.Name = "btnBerechne"
        Me.btnBerechne.Size = New System.Drawing.Size(75, 23)
        Me.btnBerechne.TabIndex = 9
        Me.btnBerechne.Text = "Berechnen"
        Me.btnBerechne.UseVisualStyleBackColor = True
        '
        'txtQ
        '
        Me.txtQ.Location = New System.Drawing.Point(56, 345)
        Me.txtQ.Name = "txtQ"
        Me.txtQ.Size = New System.Drawing.Size(129, 20)
        Me.txtQ.TabIndex = 10
        '
        'txtV
        '
        Me.txtV.Location = New System.Drawing.Point(56, 384)
        Me.txtV.Name = "txtV"
        Me.txtV.Size = New System.Drawing.Size(129, 20)
        Me.txtV.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(53, 329)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Q in l/s"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(53, 368)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "v in m/s"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtHd1)
        Me.GroupBox1.Controls.Add(Me.rbtHd07)
        Me.GroupBox1.Location = New System.Drawing.Point(56, 213)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(129, 64)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "h/d"
        '
        'rbtHd07
        '
        Me.rbtHd07.AutoSize = True
        Me.rbtHd07.Location = New System.Drawing.Point(10, 19)
        Me.rbtHd07.Name = "rbtHd07"
        Me.rbtHd07.Size = New System.Drawing.Size(40, 17)
        Me.rbtHd07.TabIndex = 0
        Me.rbtHd07.TabStop = True
        Me.rbtHd07.Text = "0,7"
        Me.rbtHd07.UseVisualStyleBackColor = True
        '
        'rbtHd1
        '
        Me.rbtHd1.AutoSize = True
        Me.rbtHd1.Location = New System.Drawing.Point(10, 42)
        Me.rbtHd1.Name = "rbtHd1"
        Me.rbtHd1.Size = New System.Drawing.Size(31, 17)
        Me.rbtHd1.TabIndex = 1
        Me.rbtHd1.TabStop = True
        Me.rbtHd1.Text = "1"
        Me.rbtHd1.UseVisualStyleBackColor = True
        '
        'frmPrandtl_Colebrock
        '
        Me.AcceptButton = Me.btnBerechne
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(247, 416)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtV)
        Me.Controls.Add(Me.txtQ)
        Me.Controls.Add(Me.btnBerechne)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbxKb)
        Me.Controls.Add(Me.txtGefaelle)
        Me.Controls.Add(Me.txtQuerschnitt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(263, 455)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(263, 455)
        Me.Name = "frmPrandtl_Colebrock"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Prandtl-Colebrock"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtQuerschnitt As System.Windows.Forms.TextBox
    Friend WithEvents txtGefaelle As System.Windows.Forms.TextBox
    Friend WithEvents cbxKb As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnBerechne As System.Windows.Forms.Button
    Friend WithEvents txtQ As System.Windows.Forms.TextBox
    Friend WithEvents txtV As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtHd1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtHd07 As System.Windows.Forms.RadioButton
End Class
