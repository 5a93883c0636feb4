<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tabellen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbFile As System.Windows.Forms.TextBox
    Friend WithEvents btnCreate As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbFile = New System.Windows.Forms.TextBox
        Me.btnCreate = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ausgabedatei:"
        '
        'tbFile
        '
        Me.tbFile.Location = New System.Drawing.Point(120, 22)
        Me.tbFile.Name = "tbFile"
        Me.tbFile.Size = New System.Drawing.Size(296, 20)
        Me.tbFile.TabIndex = 1
        Me.tbFile.Text = "TABELLEN.TXT"
        '
        'btnCreate
        '
        Me.btnCreate.Location = New System.Drawing.Point(168, 64)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(114, 27)
        Me.btnCreate.TabIndex = 2
        Me.btnCreate.Text = "&Erzeugen"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(302, 64)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(114, 27)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Sch&ließen"
        '
        'Tabellen
        '
        Me.AcceptButton = Me.btnCreate
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(440, 110)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbFile)
        Me.Controls.Add(Me.btnCreate)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "Tabellen"
        Me.Text = "Tabellen für Medienzentrum erzeugen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
