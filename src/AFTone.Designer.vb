<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFTone
    Inherits System.Windows.Forms.Form

    'Form 自由形式取代 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabTone = New System.Windows.Forms.TabControl()
        Me.TabCTCSS = New System.Windows.Forms.TabPage()
        Me.CTC4 = New System.Windows.Forms.ListBox()
        Me.ToneFF1 = New System.Windows.Forms.ListBox()
        Me.CTC3 = New System.Windows.Forms.ListBox()
        Me.CTC2 = New System.Windows.Forms.ListBox()
        Me.CTC1 = New System.Windows.Forms.ListBox()
        Me.TabDCSN = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DCSN6 = New System.Windows.Forms.ListBox()
        Me.ToneFF2 = New System.Windows.Forms.ListBox()
        Me.DCSN5 = New System.Windows.Forms.ListBox()
        Me.DCSN4 = New System.Windows.Forms.ListBox()
        Me.DCSN3 = New System.Windows.Forms.ListBox()
        Me.DCSN2 = New System.Windows.Forms.ListBox()
        Me.DCSN1 = New System.Windows.Forms.ListBox()
        Me.TabDCNI = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DCSI6 = New System.Windows.Forms.ListBox()
        Me.ToneFF3 = New System.Windows.Forms.ListBox()
        Me.DCSI5 = New System.Windows.Forms.ListBox()
        Me.DCSI4 = New System.Windows.Forms.ListBox()
        Me.DCSI3 = New System.Windows.Forms.ListBox()
        Me.DCSI2 = New System.Windows.Forms.ListBox()
        Me.DCSI1 = New System.Windows.Forms.ListBox()
        Me.DGV3 = New System.Windows.Forms.ListBox()
        Me.CHlist = New System.Windows.Forms.ListBox()
        Me.DGV4 = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CodeSync = New System.Windows.Forms.CheckBox()
        Me.TabTone.SuspendLayout()
        Me.TabCTCSS.SuspendLayout()
        Me.TabDCSN.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabDCNI.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabTone
        '
        Me.TabTone.Controls.Add(Me.TabCTCSS)
        Me.TabTone.Controls.Add(Me.TabDCSN)
        Me.TabTone.Controls.Add(Me.TabDCNI)
        Me.TabTone.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TabTone.Location = New System.Drawing.Point(194, 12)
        Me.TabTone.Name = "TabTone"
        Me.TabTone.SelectedIndex = 0
        Me.TabTone.Size = New System.Drawing.Size(573, 414)
        Me.TabTone.TabIndex = 2
        '
        'TabCTCSS
        '
        Me.TabCTCSS.BackColor = System.Drawing.SystemColors.Control
        Me.TabCTCSS.Controls.Add(Me.CTC4)
        Me.TabCTCSS.Controls.Add(Me.ToneFF1)
        Me.TabCTCSS.Controls.Add(Me.CTC3)
        Me.TabCTCSS.Controls.Add(Me.CTC2)
        Me.TabCTCSS.Controls.Add(Me.CTC1)
        Me.TabCTCSS.Location = New System.Drawing.Point(4, 26)
        Me.TabCTCSS.Name = "TabCTCSS"
        Me.TabCTCSS.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCTCSS.Size = New System.Drawing.Size(549, 384)
        Me.TabCTCSS.TabIndex = 0
        Me.TabCTCSS.Text = "CTCSS"
        '
        'CTC4
        '
        Me.CTC4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CTC4.FormattingEnabled = True
        Me.CTC4.ItemHeight = 16
        Me.CTC4.Items.AddRange(New Object() {"21 203.5 M1", "22 206.5 8Z", "23 210.7 M2", "24 218.1 M3", "25 225.7 M4", "26 229.1 9Z", "27 233.6 M5", "28 241.8 M6", "29 250.3 M7", "2A 254.1 0Z"})
        Me.CTC4.Location = New System.Drawing.Point(349, 55)
        Me.CTC4.Name = "CTC4"
        Me.CTC4.Size = New System.Drawing.Size(100, 260)
        Me.CTC4.TabIndex = 8
        Me.CTC4.Visible = False
        '
        'ToneFF1
        '
        Me.ToneFF1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToneFF1.FormattingEnabled = True
        Me.ToneFF1.ItemHeight = 16
        Me.ToneFF1.Items.AddRange(New Object() {"    None"})
        Me.ToneFF1.Location = New System.Drawing.Point(31, 20)
        Me.ToneFF1.Name = "ToneFF1"
        Me.ToneFF1.Size = New System.Drawing.Size(100, 20)
        Me.ToneFF1.TabIndex = 7
        '
        'CTC3
        '
        Me.CTC3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CTC3.FormattingEnabled = True
        Me.CTC3.ItemHeight = 16
        Me.CTC3.Items.AddRange(New Object() {"21 203.5 M1", "22 206.5 8Z", "23 210.7 M2", "24 218.1 M3", "25 225.7 M4", "26 229.1 9Z", "27 233.6 M5", "28 241.8 M6", "29 250.3 M7", "2A 254.1 0Z"})
        Me.CTC3.Location = New System.Drawing.Point(243, 55)
        Me.CTC3.Name = "CTC3"
        Me.CTC3.Size = New System.Drawing.Size(100, 260)
        Me.CTC3.TabIndex = 2
        '
        'CTC2
        '
        Me.CTC2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CTC2.FormattingEnabled = True
        Me.CTC2.ItemHeight = 16
        Me.CTC2.Items.AddRange(New Object() {"11 114.8 2A", "12 118.8 2B", "13 123.0 3Z", "14 127.3 3A", "15 131.8 3B", "16 136.5 4Z", "17 141.3 4A", "18 146.2 4B", "19 151.4 5Z", "1A 156.7 5A", "1B 162.2 5B", "1C 167.9 6Z", "1D 173.8 6A", "1E 179.9 6B", "1F 186.2 7Z", "20 192.8 7A"})
        Me.CTC2.Location = New System.Drawing.Point(137, 55)
        Me.CTC2.Name = "CTC2"
        Me.CTC2.Size = New System.Drawing.Size(100, 260)
        Me.CTC2.TabIndex = 1
        '
        'CTC1
        '
        Me.CTC1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CTC1.FormattingEnabled = True
        Me.CTC1.ItemHeight = 16
        Me.CTC1.Items.AddRange(New Object() {"01  67.0 XZ", "02  69.3 WZ", "03  71.9 XA", "04  74.4 WA", "05  77.0 XB", "06  79.7 WB", "07  82.5 YZ", "08  85.4 YA", "09  88.5 YB", "0A  91.5 ZZ", "0B  94.8 ZA", "0C  97.4 ZB", "0D 100.0 1Z", "0E 103.5 1A", "0F 107.2 1B", "10 110.9 2Z"})
        Me.CTC1.Location = New System.Drawing.Point(31, 55)
        Me.CTC1.Name = "CTC1"
        Me.CTC1.Size = New System.Drawing.Size(100, 260)
        Me.CTC1.TabIndex = 0
        '
        'TabDCSN
        '
        Me.TabDCSN.BackColor = System.Drawing.SystemColors.Control
        Me.TabDCSN.Controls.Add(Me.Panel1)
        Me.TabDCSN.Location = New System.Drawing.Point(4, 26)
        Me.TabDCSN.Name = "TabDCSN"
        Me.TabDCSN.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDCSN.Size = New System.Drawing.Size(565, 384)
        Me.TabDCSN.TabIndex = 1
        Me.TabDCSN.Text = "DCS-N"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DCSN6)
        Me.Panel1.Controls.Add(Me.ToneFF2)
        Me.Panel1.Controls.Add(Me.DCSN5)
        Me.Panel1.Controls.Add(Me.DCSN4)
        Me.Panel1.Controls.Add(Me.DCSN3)
        Me.Panel1.Controls.Add(Me.DCSN2)
        Me.Panel1.Controls.Add(Me.DCSN1)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(556, 375)
        Me.Panel1.TabIndex = 6
        '
        'DCSN6
        '
        Me.DCSN6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DCSN6.FormattingEnabled = True
        Me.DCSN6.ItemHeight = 16
        Me.DCSN6.Items.AddRange(New Object() {"81 D731N", "82 D732N", "83 D734N", "84 D743N", "85 D754N"})
        Me.DCSN6.Location = New System.Drawing.Point(461, 47)
        Me.DCSN6.Name = "DCSN6"
        Me.DCSN6.Size = New System.Drawing.Size(92, 324)
        Me.DCSN6.TabIndex = 7
        Me.DCSN6.Visible = False
        '
        'ToneFF2
        '
        Me.ToneFF2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToneFF2.FormattingEnabled = True
        Me.ToneFF2.ItemHeight = 16
        Me.ToneFF2.Items.AddRange(New Object() {"    None"})
        Me.ToneFF2.Location = New System.Drawing.Point(29, 12)
        Me.ToneFF2.Name = "ToneFF2"
        Me.ToneFF2.Size = New System.Drawing.Size(78, 20)
        Me.ToneFF2.TabIndex = 6
        '
        'DCSN5
        '
        Me.DCSN5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DCSN5.FormattingEnabled = True
        Me.DCSN5.ItemHeight = 16
        Me.DCSN5.Items.AddRange(New Object() {"81 D731N", "82 D732N", "83 D734N", "84 D743N", "85 D754N"})
        Me.DCSN5.Location = New System.Drawing.Point(365, 47)
        Me.DCSN5.Name = "DCSN5"
        Me.DCSN5.Size = New System.Drawing.Size(90, 324)
        Me.DCSN5.TabIndex = 5
        '
        'DCSN4
        '
        Me.DCSN4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DCSN4.FormattingEnabled = True
        Me.DCSN4.ItemHeight = 16
        Me.DCSN4.Items.AddRange(New Object() {"61 D503N", "62 D506N", "63 D516N", "64 D525N", "65 D532N", "66 D546N", "67 D565N", "68 D606N", "69 D612N", "70 D624N", "71 D627N", "72 D631N", "73 D632N", "74 D645N", "75 D654N", "76 D662N", "77 D664N", "78 D703N", "79 D712N", "80 D723N"})
        Me.DCSN4.Location = New System.Drawing.Point(281, 47)
        Me.DCSN4.Name = "DCSN4"
        Me.DCSN4.Size = New System.Drawing.Size(75, 324)
        Me.DCSN4.TabIndex = 4
        '
        'DCSN3
        '
        Me.DCSN3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DCSN3.FormattingEnabled = True
        Me.DCSN3.ItemHeight = 16
        Me.DCSN3.Items.AddRange(New Object() {"41 D306N", "42 D311N", "43 D315N", "44 D331N", "45 D343N", "46 D346N", "47 D351N", "48 D364N", "49 D365N", "50 D371N", "51 D411N", "52 D412N", "53 D413N", "54 D423N", "55 D431N", "56 D432N", "57 D445N", "58 D464N", "59 D465N", "60 D466N"})
        Me.DCSN3.Location = New System.Drawing.Point(197, 47)
        Me.DCSN3.Name = "DCSN3"
        Me.DCSN3.Size = New System.Drawing.Size(75, 324)
        Me.DCSN3.TabIndex = 3
        '
        'DCSN2
        '
        Me.DCSN2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DCSN2.FormattingEnabled = True
        Me.DCSN2.ItemHeight = 16
        Me.DCSN2.Items.AddRange(New Object() {"21 D134N", "22 D143N", "23 D152N", "24 D155N", "25 D156N", "26 D162N", "27 D165N", "28 D172N", "29 D174N", "30 D205N", "31 D223N", "32 D226N", "33 D243N", "34 D244N", "35 D245N", "36 D251N", "37 D261N", "38 D263N", "39 D265N", "40 D271N"})
        Me.DCSN2.Location = New System.Drawing.Point(113, 47)
        Me.DCSN2.Name = "DCSN2"
        Me.DCSN2.Size = New System.Drawing.Size(75, 324)
        Me.DCSN2.TabIndex = 2
        '
        'DCSN1
        '
        Me.DCSN1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DCSN1.FormattingEnabled = True
        Me.DCSN1.ItemHeight = 16
        Me.DCSN1.Items.AddRange(New Object() {"1  D023N", "2  D025N", "3  D026N", "4  D031N", "5  D032N", "6  D043N", "7  D047N", "8  D051N", "9  D054N", "10 D065N", "11 D071N", "12 D072N", "13 D073N", "14 D074N", "15 D114N", "16 D115N", "17 D116N", "18 D125N", "19 D131N", "20 D132N"})
        Me.DCSN1.Location = New System.Drawing.Point(29, 47)
        Me.DCSN1.Name = "DCSN1"
        Me.DCSN1.Size = New System.Drawing.Size(75, 324)
        Me.DCSN1.TabIndex = 1
        '
        'TabDCNI
        '
        Me.TabDCNI.BackColor = System.Drawing.SystemColors.Control
        Me.TabDCNI.Controls.Add(Me.Panel2)
        Me.TabDCNI.Location = New System.Drawing.Point(4, 26)
        Me.TabDCNI.Name = "TabDCNI"
        Me.TabDCNI.Size = New System.Drawing.Size(549, 384)
        Me.TabDCNI.TabIndex = 2
        Me.TabDCNI.Text = "DCS-I"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DCSI6)
        Me.Panel2.Controls.Add(Me.ToneFF3)
        Me.Panel2.Controls.Add(Me.DCSI5)
        Me.Panel2.Controls.Add(Me.DCSI4)
        Me.Panel2.Controls.Add(Me.DCSI3)
        Me.Panel2.Controls.Add(Me.DCSI2)
        Me.Panel2.Controls.Add(Me.DCSI1)
        Me.Panel2.Location = New System.Drawing.Point(3, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(543, 395)
        Me.Panel2.TabIndex = 7
        '
        'DCSI6
        '
        Me.DCSI6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DCSI6.FormattingEnabled = True
        Me.DCSI6.ItemHeight = 16
        Me.DCSI6.Items.AddRange(New Object() {"81 D731I", "82 D732I", "83 D734I", "84 D743I", "85 D754I"})
        Me.DCSI6.Location = New System.Drawing.Point(446, 48)
        Me.DCSI6.Name = "DCSI6"
        Me.DCSI6.Size = New System.Drawing.Size(75, 324)
        Me.DCSI6.TabIndex = 7
        Me.DCSI6.Visible = False
        '
        'ToneFF3
        '
        Me.ToneFF3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToneFF3.FormattingEnabled = True
        Me.ToneFF3.ItemHeight = 16
        Me.ToneFF3.Items.AddRange(New Object() {"    None"})
        Me.ToneFF3.Location = New System.Drawing.Point(29, 12)
        Me.ToneFF3.Name = "ToneFF3"
        Me.ToneFF3.Size = New System.Drawing.Size(78, 20)
        Me.ToneFF3.TabIndex = 6
        '
        'DCSI5
        '
        Me.DCSI5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DCSI5.FormattingEnabled = True
        Me.DCSI5.ItemHeight = 16
        Me.DCSI5.Items.AddRange(New Object() {"81 D731I", "82 D732I", "83 D734I", "84 D743I", "85 D754I"})
        Me.DCSI5.Location = New System.Drawing.Point(365, 47)
        Me.DCSI5.Name = "DCSI5"
        Me.DCSI5.Size = New System.Drawing.Size(75, 324)
        Me.DCSI5.TabIndex = 5
        '
        'DCSI4
        '
        Me.DCSI4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DCSI4.FormattingEnabled = True
        Me.DCSI4.ItemHeight = 16
        Me.DCSI4.Items.AddRange(New Object() {"61 D503I", "62 D506I", "63 D516I", "64 D525I", "65 D532I", "66 D546I", "67 D565I", "68 D606I", "69 D612I", "70 D624I", "71 D627I", "72 D631I", "73 D632I", "74 D645I", "75 D654I", "76 D662I", "77 D664I", "78 D703I", "79 D712I", "80 D723I"})
        Me.DCSI4.Location = New System.Drawing.Point(281, 47)
        Me.DCSI4.Name = "DCSI4"
        Me.DCSI4.Size = New System.Drawing.Size(75, 324)
        Me.DCSI4.TabIndex = 4
        '
        'DCSI3
        '
        Me.DCSI3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DCSI3.FormattingEnabled = True
        Me.DCSI3.ItemHeight = 16
        Me.DCSI3.Items.AddRange(New Object() {"41 D306I", "42 D311I", "43 D315I", "44 D331I", "45 D343I", "46 D346I", "47 D351I", "48 D364I", "49 D365I", "50 D371I", "51 D411I", "52 D412I", "53 D413I", "54 D423I", "55 D431I", "56 D432I", "57 D445I", "58 D464I", "59 D465I", "60 D466I"})
        Me.DCSI3.Location = New System.Drawing.Point(197, 47)
        Me.DCSI3.Name = "DCSI3"
        Me.DCSI3.Size = New System.Drawing.Size(75, 324)
        Me.DCSI3.TabIndex = 3
        '
        'DCSI2
        '
        Me.DCSI2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DCSI2.FormattingEnabled = True
        Me.DCSI2.ItemHeight = 16
        Me.DCSI2.Items.AddRange(New Object() {"21 D134I", "22 D143I", "23 D152I", "24 D155I", "25 D156I", "26 D162I", "27 D165I", "28 D172I", "29 D174I", "30 D205I", "31 D223I", "32 D226I", "33 D243I", "34 D244I", "35 D245I", "36 D251I", "37 D261I", "38 D263I", "39 D265I", "40 D271I"})
        Me.DCSI2.Location = New System.Drawing.Point(113, 47)
        Me.DCSI2.Name = "DCSI2"
        Me.DCSI2.Size = New System.Drawing.Size(75, 324)
        Me.DCSI2.TabIndex = 2
        '
        'DCSI1
        '
        Me.DCSI1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DCSI1.FormattingEnabled = True
        Me.DCSI1.ItemHeight = 16
        Me.DCSI1.Items.AddRange(New Object() {"1  D023I", "2  D025I", "3  D026I", "4  D031I", "5  D032I", "6  D043I", "7  D047I", "8  D051I", "9  D054I", "10 D065I", "11 D071I", "12 D072I", "13 D073I", "14 D074I", "15 D114I", "16 D115I", "17 D116I", "18 D125I", "19 D131I", "20 D132I"})
        Me.DCSI1.Location = New System.Drawing.Point(29, 47)
        Me.DCSI1.Name = "DCSI1"
        Me.DCSI1.Size = New System.Drawing.Size(75, 324)
        Me.DCSI1.TabIndex = 1
        '
        'DGV3
        '
        Me.DGV3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DGV3.FormattingEnabled = True
        Me.DGV3.ItemHeight = 16
        Me.DGV3.Items.AddRange(New Object() {" D023I", " D025I", " D026I", " D031I", " D032I", " D043I", " D047I", " D051I", " D054I", " D065I", " D071I", " D072I", " D073I", " D074I", " D114I", " D115I"})
        Me.DGV3.Location = New System.Drawing.Point(35, 23)
        Me.DGV3.Name = "DGV3"
        Me.DGV3.Size = New System.Drawing.Size(61, 260)
        Me.DGV3.TabIndex = 3
        '
        'CHlist
        '
        Me.CHlist.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CHlist.FormattingEnabled = True
        Me.CHlist.ItemHeight = 16
        Me.CHlist.Items.AddRange(New Object() {"1", "2  ", "3  ", "4  ", "5  ", "6  ", "7  ", "8  ", "9  ", "10 ", "11 ", "12 ", "13 ", "14 ", "15 ", "16 "})
        Me.CHlist.Location = New System.Drawing.Point(6, 23)
        Me.CHlist.Name = "CHlist"
        Me.CHlist.Size = New System.Drawing.Size(32, 260)
        Me.CHlist.TabIndex = 5
        '
        'DGV4
        '
        Me.DGV4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DGV4.FormattingEnabled = True
        Me.DGV4.ItemHeight = 16
        Me.DGV4.Items.AddRange(New Object() {" D023I", " D025I", " D026I", " D031I", " D032I", " D043I", " D047I", " D051I", " D054I", " D065I", " D071I", " D072I", " D073I", " D074I", " D114I", " D115I"})
        Me.DGV4.Location = New System.Drawing.Point(95, 23)
        Me.DGV4.Name = "DGV4"
        Me.DGV4.Size = New System.Drawing.Size(61, 260)
        Me.DGV4.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 14)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "CH."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(41, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 14)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Decode"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(99, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 14)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Encode"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.DGV4)
        Me.Panel3.Controls.Add(Me.CHlist)
        Me.Panel3.Controls.Add(Me.DGV3)
        Me.Panel3.Location = New System.Drawing.Point(25, 69)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(168, 300)
        Me.Panel3.TabIndex = 10
        '
        'CodeSync
        '
        Me.CodeSync.AutoSize = True
        Me.CodeSync.Checked = True
        Me.CodeSync.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CodeSync.Location = New System.Drawing.Point(29, 399)
        Me.CodeSync.Name = "CodeSync"
        Me.CodeSync.Size = New System.Drawing.Size(150, 16)
        Me.CodeSync.TabIndex = 11
        Me.CodeSync.Text = "Codec synchronization"
        Me.CodeSync.UseVisualStyleBackColor = True
        '
        'AFTone
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(807, 457)
        Me.Controls.Add(Me.CodeSync)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.TabTone)
        Me.Name = "AFTone"
        Me.Text = "\+"
        Me.TabTone.ResumeLayout(False)
        Me.TabCTCSS.ResumeLayout(False)
        Me.TabDCSN.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabDCNI.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TabTone As TabControl
    Friend WithEvents TabCTCSS As TabPage
    Friend WithEvents CTC1 As ListBox
    Friend WithEvents TabDCSN As TabPage
    Friend WithEvents TabDCNI As TabPage
    Friend WithEvents CTC3 As ListBox
    Friend WithEvents CTC2 As ListBox
    Friend WithEvents DCSN1 As ListBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents DCSN5 As ListBox
    Friend WithEvents DCSN4 As ListBox
    Friend WithEvents DCSN3 As ListBox
    Friend WithEvents DCSN2 As ListBox
    Friend WithEvents ToneFF2 As ListBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents ToneFF3 As ListBox
    Friend WithEvents DCSI5 As ListBox
    Friend WithEvents DCSI4 As ListBox
    Friend WithEvents DCSI3 As ListBox
    Friend WithEvents DCSI2 As ListBox
    Friend WithEvents DCSI1 As ListBox
    Friend WithEvents ToneFF1 As ListBox
    Friend WithEvents DGV3 As ListBox
    Friend WithEvents CHlist As ListBox
    Friend WithEvents DGV4 As ListBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents CodeSync As CheckBox
    Friend WithEvents CTC4 As ListBox
    Friend WithEvents DCSN6 As ListBox
    Friend WithEvents DCSI6 As ListBox
End Class
