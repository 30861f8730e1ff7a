<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProject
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
        Me.btnNewproject = New System.Windows.Forms.Button()
        Me.btnBreakproject = New System.Windows.Forms.Button()
        Me.txtProjectname = New System.Windows.Forms.TextBox()
        Me.btnRegenspende = New System.Windows.Forms.Button()
        Me.txtRegenspende = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnNewproject
        '
        Me.btnNewproject.Location = New System.Drawing.Point(29, 94)
        Me.btnNewproject.Name = "btnNewproject"
        Me.btnNewproject.Size = New System.Drawing.Size(75, 23)
        Me.btnNewproject.TabIndex = 0
        Me.btnNewproject.Text = "Anlegen"
        Me.btnNewproject.UseVisualStyleBackColor = True
        '
        'btnBreakproject
        '
        Me.btnBreakproject.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnBreakproject.Location = New System.Drawing.Point(132, 94)
        Me.btnBreakproject.Name = "btnBreakproject"
        Me.btnBreakproject.Size = New System.Drawing.Size(75, 23)
        Me.btnBreakproject.TabIndex = 1
        Me.btnBreakproject.Text = "Abbrechen"
        Me.btnBreakproject.UseVisualStyleBackColor = True
        '
        'txtProjectname
        '
        Me.txtProjectname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProjectname.Location = New System.Drawing.Point(12, 22)
        Me.txtProjectname.Name = "txtProjectname"
        Me.txtProjectname.Size = New System.Drawing.Size(210, 20)
        Me.txtProjectname.TabIndex = 2
        '
        'btnRegenspende
        '
        Me.btnRegenspende.Location = New System.Drawing.Point(198, 59)
        Me.btnRegenspende.Name = "btnRegenspende"
        Me.btnRegenspende.Size = New System.Drawing.Size(24, 23)
        Me.btnRegenspende.TabIndex = 3
        Me.btnRegenspende.Text = "..."
        Me.btnRegenspende.UseVisualStyleBackColor = True
        '
        'txtRegenspende
        '
        Me.txtRegenspende.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRegenspende.Location = New System.Drawing.Point(12, 61)
        Me.txtRegenspende.Name = "txtRegenspende"
        Me.txtRegenspende.Size = New System.Drawing.Size(180, 20)
        Me.txtRegenspende.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Projektname"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Regenspende"
        '
        'frmProject
        '
        Me.AcceptButton = Me.btnNewproject
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnBreakproject
        Me.ClientSize = New System.Drawing.Size(234, 131)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtRegenspende)
        Me.Controls.Add(Me.btnRegenspende)
        Me.Controls.Add(Me.txtProjectname)
        Me.Controls.Add(Me.btnBreakproject)
        Me.Controls.Add(Me.btnNewproject)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(250, 170)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(250, 170)
        Me.Name = "frmProject"
        Me.ShowInTaskbar = False
        Me.Text = "Neues Projekt"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnNewproject As System.Windows.Forms.Button
    Friend WithEvents btnBreakproject As System.Windows.Forms.Button
    Friend WithEvents txtProjectname As System.Windows.Forms.TextBox
    Friend WithEvents btnRegenspende As System.Windows.Forms.Button
    Friend WithEvents txtRegenspende As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
