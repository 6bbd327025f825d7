<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFMsg
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AFMsg))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelMSG3 = New System.Windows.Forms.Panel()
        Me.BNcancel = New System.Windows.Forms.Button()
        Me.BNno = New System.Windows.Forms.Button()
        Me.BNyes = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BNReTry = New System.Windows.Forms.Button()
        Me.BNcancel4 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Button1ng = New System.Windows.Forms.Button()
        Me.PanelMSG3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(471, 78)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelMSG3
        '
        Me.PanelMSG3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelMSG3.Controls.Add(Me.BNcancel)
        Me.PanelMSG3.Location = New System.Drawing.Point(27, 391)
        Me.PanelMSG3.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelMSG3.Name = "PanelMSG3"
        Me.PanelMSG3.Size = New System.Drawing.Size(304, 49)
        Me.PanelMSG3.TabIndex = 17
        '
        'BNcancel
        '
        Me.BNcancel.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BNcancel.Location = New System.Drawing.Point(213, 7)
        Me.BNcancel.Margin = New System.Windows.Forms.Padding(4)
        Me.BNcancel.Name = "BNcancel"
        Me.BNcancel.Size = New System.Drawing.Size(77, 33)
        Me.BNcancel.TabIndex = 14
        Me.BNcancel.Text = "Cancel"
        Me.BNcancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BNcancel.UseVisualStyleBackColor = True
        '
        'BNno
        '
        Me.BNno.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BNno.Location = New System.Drawing.Point(266, 349)
        Me.BNno.Margin = New System.Windows.Forms.Padding(4)
        Me.BNno.Name = "BNno"
        Me.BNno.Size = New System.Drawing.Size(84, 33)
        Me.BNno.TabIndex = 2
        Me.BNno.Text = "&No"
        Me.BNno.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BNno.UseVisualStyleBackColor = True
        '
        'BNyes
        '
        Me.BNyes.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BNyes.Location = New System.Drawing.Point(141, 349)
        Me.BNyes.Margin = New System.Windows.Forms.Padding(4)
        Me.BNyes.Name = "BNyes"
        Me.BNyes.Size = New System.Drawing.Size(84, 29)
        Me.BNyes.TabIndex = 1
        Me.BNyes.Text = "&Yes"
        Me.BNyes.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BNyes.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(358, 102)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 29)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BNReTry
        '
        Me.BNReTry.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BNReTry.Location = New System.Drawing.Point(141, 262)
        Me.BNReTry.Margin = New System.Windows.Forms.Padding(4)
        Me.BNReTry.Name = "BNReTry"
        Me.BNReTry.Size = New System.Drawing.Size(102, 37)
        Me.BNReTry.TabIndex = 15
        Me.BNReTry.Text = "Retry"
        Me.BNReTry.UseVisualStyleBackColor = True
        '
        'BNcancel4
        '
        Me.BNcancel4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BNcancel4.Location = New System.Drawing.Point(266, 262)
        Me.BNcancel4.Margin = New System.Windows.Forms.Padding(4)
        Me.BNcancel4.Name = "BNcancel4"
        Me.BNcancel4.Size = New System.Drawing.Size(102, 37)
        Me.BNcancel4.TabIndex = 100
        Me.BNcancel4.Text = "Cancel"
        Me.BNcancel4.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(4, 15)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(66, 57)
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(65, 15)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(383, 57)
        Me.Label2.TabIndex = 101
        Me.Label2.Text = "dgdsfgdfgdfg"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(14, 300)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(42, 36)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 102
        Me.PictureBox2.TabStop = False
        '
        'Button1ng
        '
        Me.Button1ng.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1ng.Location = New System.Drawing.Point(358, 225)
        Me.Button1ng.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1ng.Name = "Button1ng"
        Me.Button1ng.Size = New System.Drawing.Size(84, 29)
        Me.Button1ng.TabIndex = 103
        Me.Button1ng.Text = "OK"
        Me.Button1ng.UseVisualStyleBackColor = True
        '
        'AFMsg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(461, 514)
        Me.Controls.Add(Me.Button1ng)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BNyes)
        Me.Controls.Add(Me.BNno)
        Me.Controls.Add(Me.BNcancel4)
        Me.Controls.Add(Me.BNReTry)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PanelMSG3)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "AFMsg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AFMsg"
        Me.PanelMSG3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents PanelMSG3 As Panel
    Friend WithEvents BNyes As Button
    Friend WithEvents BNcancel As Button
    Friend WithEvents BNno As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents BNReTry As Button
    Friend WithEvents BNcancel4 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Button1ng As Button
End Class
