Partial Class frmabout
    Inherits System.Windows.Forms.Form
#Region " Windows Form 设计器生成的代码 "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Labname As System.Windows.Forms.Label
    Friend WithEvents Labversion As System.Windows.Forms.Label
    Friend WithEvents btnok As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Labname = New System.Windows.Forms.Label
        Me.Labversion = New System.Windows.Forms.Label
        Me.btnok = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Labname
        '
        Me.Labname.Location = New System.Drawing.Point(18, 18)
        Me.Labname.Name = "Labname"
        Me.Labname.Size = New System.Drawing.Size(204, 18)
        Me.Labname.TabIndex = 0
        '
        'Labversion
        '
        Me.Labversion.Location = New System.Drawing.Point(18, 42)
        Me.Labversion.Name = "Labversion"
        Me.Labversion.Size = New System.Drawing.Size(204, 18)
        Me.Labversion.TabIndex = 1
        '
        'btnok
        '
        Me.btnok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnok.Location = New System.Drawing.Point(84, 72)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(75, 24)
        Me.btnok.TabIndex = 2
        Me.btnok.Text = "确定"
        '
        'frmabout
        '
        Me.AcceptButton = Me.btnok
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(240, 108)
        Me.Controls.Add(Me.btnok)
        Me.Controls.Add(Me.Labversion)
        Me.Controls.Add(Me.Labname)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmabout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "关于"
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
