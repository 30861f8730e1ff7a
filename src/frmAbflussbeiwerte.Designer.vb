<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbflussbeiwerte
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
        Me.lbxAbflussbeiwert = New System.Windows.Forms.ListBox()
        Me.btnSchliessen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbxAbflussbeiwert
        '
        Me.lbxAbflussbeiwert.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.lbxAbflussbeiwert.HorizontalScrollbar = True
        Me.lbxAbflussbeiwert.Location = New System.Drawing.Point(12, 12)
        Me.lbxAbflussbeiwert.Name = "lbxAbflussbeiwert"
        Me.lbxAbflussbeiwert.Size = New System.Drawing.Size(560, 420)
        Me.lbxAbflussbeiwert.TabIndex = 0
        '
        'btnSchliessen
        '
        Me.btnSchliessen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSchliessen.Location = New System.Drawing.Point(497, 440)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(75, 23)
        Me.btnSchliessen.TabIndex = 1
        Me.btnSchliessen.Text = "Schließen"
        Me.btnSchliessen.UseVisualStyleBackColor = True
        '
        'frmAbflussbeiwerte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnSchliessen
        Me.ClientSize = New System.Drawing.Size(584, 475)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.lbxAbflussbeiwert)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbflussbeiwerte"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Abflussbeiwerte"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbxAbflussbeiwert As System.Windows.Forms.ListBox
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
End Class
