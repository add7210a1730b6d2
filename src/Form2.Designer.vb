Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.Label1 = New System.Windows.Forms.Label
    Me.PathTextBox = New System.Windows.Forms.TextBox
    Me.btnOK = New System.Windows.Forms.Button
    Me.SuspendLayout()
    '
    'Label1
    '
    Me.Label1.Location = New System.Drawing.Point(8, 16)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(392, 16)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "Path of the data dictionary"
    '
    'PathTextBox
    '
    Me.PathTextBox.Location = New System.Drawing.Point(8, 40)
    Me.PathTextBox.Name = "PathTextBox"
    Me.PathTextBox.Size = New System.Drawing.Size(392, 20)
    Me.PathTextBox.TabIndex = 1
    '
    'btnOK
    '
    Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.btnOK.Location = New System.Drawing.Point(325, 72)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.TabIndex = 2
    Me.btnOK.Text = "OK"
    '
    'Form2
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(408, 105)
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.PathTextBox, Me.btnOK})
    Me.Name = "Form2"
    Me.Text = "Data Source"
    Me.ResumeLayout(False)

  End Sub

End Class
