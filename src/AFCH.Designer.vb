<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFCH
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
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.CH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Decode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Encode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CTCDCS = New System.Windows.Forms.ComboBox()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CH, Me.Column1, Me.Column2, Me.Decode, Me.Encode})
        Me.DGV.Location = New System.Drawing.Point(12, 12)
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.Size = New System.Drawing.Size(460, 400)
        Me.DGV.TabIndex = 0
        '
        'CH
        '
        Me.CH.HeaderText = "CH."
        Me.CH.Name = "CH"
        Me.CH.Width = 50
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 80
        '
        'Column2
        '
        Me.Column2.HeaderText = ""
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 80
        '
        'Decode
        '
        Me.Decode.HeaderText = "Decode"
        Me.Decode.Name = "Decode"
        '
        'Encode
        '
        Me.Encode.HeaderText = "Encode"
        Me.Encode.Name = "Encode"
        '
        'CTCDCS
        '
        Me.CTCDCS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CTCDCS.Location = New System.Drawing.Point(12, 420)
        Me.CTCDCS.Name = "CTCDCS"
        Me.CTCDCS.Size = New System.Drawing.Size(100, 20)
        Me.CTCDCS.TabIndex = 1
        '
        'AFCH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 452)
        Me.Controls.Add(Me.CTCDCS)
        Me.Controls.Add(Me.DGV)
        Me.Name = "AFCH"
        Me.Text = "CH"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DGV As DataGridView
    Friend WithEvents CH As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Decode As DataGridViewTextBoxColumn
    Friend WithEvents Encode As DataGridViewTextBoxColumn
    Friend WithEvents CTCDCS As ComboBox
End Class
