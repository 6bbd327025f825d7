<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFCHedit
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CBdecode = New System.Windows.Forms.ComboBox()
        Me.CBencode = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'CBdecode
        '
        Me.CBdecode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBdecode.Location = New System.Drawing.Point(12, 12)
        Me.CBdecode.Name = "CBdecode"
        Me.CBdecode.Size = New System.Drawing.Size(100, 20)
        Me.CBdecode.TabIndex = 0
        '
        'CBencode
        '
        Me.CBencode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBencode.Location = New System.Drawing.Point(12, 42)
        Me.CBencode.Name = "CBencode"
        Me.CBencode.Size = New System.Drawing.Size(100, 20)
        Me.CBencode.TabIndex = 1
        '
        'AFCHedit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(124, 84)
        Me.Controls.Add(Me.CBdecode)
        Me.Controls.Add(Me.CBencode)
        Me.Name = "AFCHedit"
        Me.Text = "CH edit"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CBdecode As ComboBox
    Friend WithEvents CBencode As ComboBox
End Class
