<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Label1 = New Label()
        Label2 = New Label()
        Label3 = New Label()
        Label4 = New Label()
        Label5 = New Label()
        Depth = New TextBox()
        Wheight1 = New TextBox()
        Period1 = New TextBox()
        Button1 = New Button()
        Button2 = New Button()
        Button6 = New Button()
        Label10 = New Label()
        PictureBox1 = New PictureBox()
        Label13 = New Label()
        Label14 = New Label()
        dL = New TextBox()
        Label16 = New Label()
        Label39 = New Label()
        Xdis = New TextBox()
        Label40 = New Label()
        Ydis = New TextBox()
        Label41 = New Label()
        Label42 = New Label()
        Thetaa = New TextBox()
        Phii = New TextBox()
        Label43 = New Label()
        Label44 = New Label()
        Lee = New TextBox()
        Lss = New TextBox()
        Label36 = New Label()
        Incident1 = New TextBox()
        Label17 = New Label()
        Wtype = New TextBox()
        Label18 = New Label()
        Label15 = New Label()
        Label12 = New Label()
        Phasee1 = New TextBox()
        Incident2 = New TextBox()
        Label19 = New Label()
        Phasee2 = New TextBox()
        Label20 = New Label()
        Period2 = New TextBox()
        Wheight2 = New TextBox()
        Label21 = New Label()
        Label22 = New Label()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(2, 0)
        Label1.Margin = New Padding(2, 0, 2, 0)
        Label1.Name = "Label1"
        Label1.Size = New Size(0, 15)
        Label1.TabIndex = 0
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Location = New Point(82, 36)
        Label2.Margin = New Padding(2, 0, 2, 0)
        Label2.Name = "Label2"
        Label2.Size = New Size(67, 15)
        Label2.TabIndex = 1
        Label2.Text = "水深d(m)="
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New Font("Microsoft JhengHei UI", 11F, FontStyle.Bold)
        Label3.Location = New Point(82, 0)
        Label3.Margin = New Padding(2, 0, 2, 0)
        Label3.Name = "Label3"
        Label3.Size = New Size(456, 19)
        Label3.TabIndex = 2
        Label3.Text = "兩同向3DStokes波波動    王小明    2022/05/25  2026/01/02更新" & vbCrLf
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Location = New Point(8, 61)
        Label4.Margin = New Padding(2, 0, 2, 0)
        Label4.Name = "Label4"
        Label4.Size = New Size(75, 15)
        Label4.TabIndex = 3
        Label4.Text = "波高H1(m)="
        Label4.TextAlign = ContentAlignment.TopCenter
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Location = New Point(8, 85)
        Label5.Margin = New Padding(2, 0, 2, 0)
        Label5.Name = "Label5"
        Label5.Size = New Size(74, 15)
        Label5.TabIndex = 4
        Label5.Text = "週期T1(秒)="
        ' 
        ' Depth
        ' 
        Depth.BackColor = SystemColors.Info
        Depth.Location = New Point(144, 35)
        Depth.Margin = New Padding(2, 2, 2, 2)
        Depth.Name = "Depth"
        Depth.Size = New Size(33, 23)
        Depth.TabIndex = 9
        ' 
        ' Wheight1
        ' 
        Wheight1.BackColor = SystemColors.Info
        Wheight1.Location = New Point(78, 61)
        Wheight1.Margin = New Padding(2, 2, 2, 2)
        Wheight1.Name = "Wheight1"
        Wheight1.Size = New Size(33, 23)
        Wheight1.TabIndex = 10
        ' 
        ' Period1
        ' 
        Period1.BackColor = SystemColors.Info
        Period1.Location = New Point(78, 84)
        Period1.Margin = New Padding(2, 2, 2, 2)
        Period1.Name = "Period1"
        Period1.Size = New Size(33, 23)
        Period1.TabIndex = 11
        ' 
        ' Button1
        ' 
        Button1.BackColor = SystemColors.GradientActiveCaption
        Button1.Font = New Font("Microsoft JhengHei UI", 10F, FontStyle.Bold Or FontStyle.Italic)
        Button1.Location = New Point(444, 33)
        Button1.Margin = New Padding(2, 2, 2, 2)
        Button1.Name = "Button1"
        Button1.Size = New Size(73, 22)
        Button1.TabIndex = 16
        Button1.Text = "波浪特性"
        Button1.UseVisualStyleBackColor = False
        ' 
        ' Button2
        ' 
        Button2.BackColor = SystemColors.GradientActiveCaption
        Button2.Font = New Font("Microsoft JhengHei UI", 10F, FontStyle.Bold Or FontStyle.Italic)
        Button2.ForeColor = SystemColors.ActiveCaptionText
        Button2.Location = New Point(444, 88)
        Button2.Margin = New Padding(2, 2, 2, 2)
        Button2.Name = "Button2"
        Button2.Size = New Size(73, 22)
        Button2.TabIndex = 17
        Button2.Text = "波動顯示"
        Button2.UseVisualStyleBackColor = False
        ' 
        ' Button6
        ' 
        Button6.BackColor = SystemColors.GradientActiveCaption
        Button6.Font = New Font("Microsoft JhengHei UI", 10F, FontStyle.Bold Or FontStyle.Italic)
        Button6.Location = New Point(444, 62)
        Button6.Margin = New Padding(2, 2, 2, 2)
        Button6.Name = "Button6"
        Button6.Size = New Size(73, 22)
        Button6.TabIndex = 21
        Button6.Text = "重新輸入"
        Button6.UseVisualStyleBackColor = False
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.Font = New Font("Microsoft JhengHei UI", 10F)
        Label10.Location = New Point(223, 18)
        Label10.Margin = New Padding(2, 0, 2, 0)
        Label10.Name = "Label10"
        Label10.Size = New Size(64, 18)
        Label10.TabIndex = 22
        Label10.Text = "輸入條件"
        ' 
        ' PictureBox1
        ' 
        PictureBox1.BackColor = SystemColors.Control
        PictureBox1.Location = New Point(46, 203)
        PictureBox1.Margin = New Padding(2, 2, 2, 2)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(636, 391)
        PictureBox1.TabIndex = 25
        PictureBox1.TabStop = False
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.Font = New Font("Microsoft JhengHei UI", 10F, FontStyle.Bold)
        Label13.Location = New Point(558, 185)
        Label13.Margin = New Padding(2, 0, 2, 0)
        Label13.Name = "Label13"
        Label13.Size = New Size(136, 18)
        Label13.TabIndex = 28
        Label13.Text = "波高對水深放大10倍"
        ' 
        ' Label14
        ' 
        Label14.AutoSize = True
        Label14.Location = New Point(318, 132)
        Label14.Margin = New Padding(2, 0, 2, 0)
        Label14.Name = "Label14"
        Label14.Size = New Size(95, 15)
        Label14.TabIndex = 29
        Label14.Text = "水深波長比d/L="
        ' 
        ' dL
        ' 
        dL.Location = New Point(417, 136)
        dL.Margin = New Padding(2, 2, 2, 2)
        dL.Name = "dL"
        dL.Size = New Size(57, 23)
        dL.TabIndex = 30
        ' 
        ' Label16
        ' 
        Label16.AutoSize = True
        Label16.Location = New Point(26, 190)
        Label16.Margin = New Padding(2, 0, 2, 0)
        Label16.Name = "Label16"
        Label16.Size = New Size(0, 15)
        Label16.TabIndex = 32
        ' 
        ' Label39
        ' 
        Label39.AutoSize = True
        Label39.Location = New Point(225, 38)
        Label39.Margin = New Padding(2, 0, 2, 0)
        Label39.Name = "Label39"
        Label39.Size = New Size(72, 15)
        Label39.TabIndex = 57
        Label39.Text = "網格X間隔="
        ' 
        ' Xdis
        ' 
        Xdis.BackColor = SystemColors.Info
        Xdis.Location = New Point(288, 35)
        Xdis.Margin = New Padding(2, 2, 2, 2)
        Xdis.Name = "Xdis"
        Xdis.Size = New Size(26, 23)
        Xdis.TabIndex = 58
        Xdis.Text = "5"
        ' 
        ' Label40
        ' 
        Label40.AutoSize = True
        Label40.Location = New Point(225, 62)
        Label40.Margin = New Padding(2, 0, 2, 0)
        Label40.Name = "Label40"
        Label40.Size = New Size(71, 15)
        Label40.TabIndex = 59
        Label40.Text = "網格Y間隔="
        ' 
        ' Ydis
        ' 
        Ydis.BackColor = SystemColors.Info
        Ydis.Location = New Point(290, 61)
        Ydis.Margin = New Padding(2, 2, 2, 2)
        Ydis.Name = "Ydis"
        Ydis.Size = New Size(24, 23)
        Ydis.TabIndex = 60
        Ydis.Text = "5"
        ' 
        ' Label41
        ' 
        Label41.AutoSize = True
        Label41.Location = New Point(317, 37)
        Label41.Margin = New Padding(2, 0, 2, 0)
        Label41.Name = "Label41"
        Label41.Size = New Size(72, 15)
        Label41.TabIndex = 61
        Label41.Text = "水平角(。)="
        ' 
        ' Label42
        ' 
        Label42.AutoSize = True
        Label42.Location = New Point(318, 61)
        Label42.Margin = New Padding(2, 0, 2, 0)
        Label42.Name = "Label42"
        Label42.Size = New Size(72, 15)
        Label42.TabIndex = 62
        Label42.Text = "天頂角(。)="
        ' 
        ' Thetaa
        ' 
        Thetaa.BackColor = SystemColors.Info
        Thetaa.Location = New Point(386, 33)
        Thetaa.Margin = New Padding(2, 2, 2, 2)
        Thetaa.Name = "Thetaa"
        Thetaa.Size = New Size(35, 23)
        Thetaa.TabIndex = 63
        Thetaa.Text = "30"
        ' 
        ' Phii
        ' 
        Phii.BackColor = SystemColors.Info
        Phii.Location = New Point(385, 60)
        Phii.Margin = New Padding(2, 2, 2, 2)
        Phii.Name = "Phii"
        Phii.Size = New Size(36, 23)
        Phii.TabIndex = 64
        Phii.Text = "30"
        ' 
        ' Label43
        ' 
        Label43.AutoSize = True
        Label43.Location = New Point(315, 83)
        Label43.Margin = New Padding(2, 0, 2, 0)
        Label43.Name = "Label43"
        Label43.Size = New Size(77, 15)
        Label43.TabIndex = 65
        Label43.Text = "視點距離Le="
        ' 
        ' Label44
        ' 
        Label44.AutoSize = True
        Label44.Location = New Point(317, 109)
        Label44.Margin = New Padding(2, 0, 2, 0)
        Label44.Name = "Label44"
        Label44.Size = New Size(75, 15)
        Label44.TabIndex = 66
        Label44.Text = "透視距離Ls="
        ' 
        ' Lee
        ' 
        Lee.BackColor = SystemColors.Info
        Lee.Location = New Point(386, 85)
        Lee.Margin = New Padding(2, 2, 2, 2)
        Lee.Name = "Lee"
        Lee.Size = New Size(35, 23)
        Lee.TabIndex = 67
        Lee.Text = "1000"
        ' 
        ' Lss
        ' 
        Lss.BackColor = SystemColors.Info
        Lss.Location = New Point(386, 108)
        Lss.Margin = New Padding(2, 2, 2, 2)
        Lss.Name = "Lss"
        Lss.Size = New Size(35, 23)
        Lss.TabIndex = 68
        Lss.Text = "800"
        ' 
        ' Label36
        ' 
        Label36.AutoSize = True
        Label36.Location = New Point(10, 136)
        Label36.Margin = New Padding(2, 0, 2, 0)
        Label36.Name = "Label36"
        Label36.Size = New Size(71, 15)
        Label36.TabIndex = 69
        Label36.Text = "波入射角1="
        ' 
        ' Incident1
        ' 
        Incident1.BackColor = SystemColors.Info
        Incident1.Location = New Point(82, 137)
        Incident1.Margin = New Padding(2, 2, 2, 2)
        Incident1.Name = "Incident1"
        Incident1.Size = New Size(29, 23)
        Incident1.TabIndex = 70
        Incident1.Text = "30"
        ' 
        ' Label17
        ' 
        Label17.AutoSize = True
        Label17.Location = New Point(224, 83)
        Label17.Margin = New Padding(2, 0, 2, 0)
        Label17.Name = "Label17"
        Label17.Size = New Size(70, 15)
        Label17.TabIndex = 71
        Label17.Text = "波形表示  ="
        ' 
        ' Wtype
        ' 
        Wtype.BackColor = SystemColors.Info
        Wtype.Location = New Point(290, 84)
        Wtype.Margin = New Padding(2, 2, 2, 2)
        Wtype.Name = "Wtype"
        Wtype.Size = New Size(24, 23)
        Wtype.TabIndex = 72
        Wtype.Text = "1"
        ' 
        ' Label18
        ' 
        Label18.AutoSize = True
        Label18.Location = New Point(262, 106)
        Label18.Margin = New Padding(2, 0, 2, 0)
        Label18.Name = "Label18"
        Label18.Size = New Size(53, 45)
        Label18.TabIndex = 73
        Label18.Text = "1:波峰線" & vbCrLf & "2:波向線" & vbCrLf & "3:網格線"
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.Font = New Font("Microsoft JhengHei UI", 10F, FontStyle.Bold)
        Label15.Location = New Point(46, 185)
        Label15.Margin = New Padding(2, 0, 2, 0)
        Label15.Name = "Label15"
        Label15.Size = New Size(257, 18)
        Label15.TabIndex = 76
        Label15.Text = "Stokes波理論適用於d/L在0.1～0.125間"
        ' 
        ' Label12
        ' 
        Label12.AutoSize = True
        Label12.Location = New Point(8, 110)
        Label12.Margin = New Padding(2, 0, 2, 0)
        Label12.Name = "Label12"
        Label12.Size = New Size(70, 15)
        Label12.TabIndex = 26
        Label12.Text = "相位1(。) ="
        ' 
        ' Phasee1
        ' 
        Phasee1.BackColor = SystemColors.Info
        Phasee1.Location = New Point(81, 110)
        Phasee1.Margin = New Padding(2, 2, 2, 2)
        Phasee1.Name = "Phasee1"
        Phasee1.Size = New Size(30, 23)
        Phasee1.TabIndex = 27
        Phasee1.Text = "0.0"
        ' 
        ' Incident2
        ' 
        Incident2.BackColor = SystemColors.Info
        Incident2.Location = New Point(188, 135)
        Incident2.Margin = New Padding(2, 2, 2, 2)
        Incident2.Name = "Incident2"
        Incident2.Size = New Size(29, 23)
        Incident2.TabIndex = 84
        Incident2.Text = "-30"
        ' 
        ' Label19
        ' 
        Label19.AutoSize = True
        Label19.Location = New Point(122, 135)
        Label19.Margin = New Padding(2, 0, 2, 0)
        Label19.Name = "Label19"
        Label19.Size = New Size(71, 15)
        Label19.TabIndex = 83
        Label19.Text = "波入射角2="
        ' 
        ' Phasee2
        ' 
        Phasee2.BackColor = SystemColors.Info
        Phasee2.Location = New Point(187, 108)
        Phasee2.Margin = New Padding(2, 2, 2, 2)
        Phasee2.Name = "Phasee2"
        Phasee2.Size = New Size(30, 23)
        Phasee2.TabIndex = 82
        Phasee2.Text = "0.0"
        ' 
        ' Label20
        ' 
        Label20.AutoSize = True
        Label20.Location = New Point(122, 110)
        Label20.Margin = New Padding(2, 0, 2, 0)
        Label20.Name = "Label20"
        Label20.Size = New Size(70, 15)
        Label20.TabIndex = 81
        Label20.Text = "相位2(。) ="
        ' 
        ' Period2
        ' 
        Period2.BackColor = SystemColors.Info
        Period2.Location = New Point(185, 82)
        Period2.Margin = New Padding(2, 2, 2, 2)
        Period2.Name = "Period2"
        Period2.Size = New Size(33, 23)
        Period2.TabIndex = 80
        ' 
        ' Wheight2
        ' 
        Wheight2.BackColor = SystemColors.Info
        Wheight2.Location = New Point(185, 59)
        Wheight2.Margin = New Padding(2, 2, 2, 2)
        Wheight2.Name = "Wheight2"
        Wheight2.Size = New Size(33, 23)
        Wheight2.TabIndex = 79
        ' 
        ' Label21
        ' 
        Label21.AutoSize = True
        Label21.Location = New Point(119, 86)
        Label21.Margin = New Padding(2, 0, 2, 0)
        Label21.Name = "Label21"
        Label21.Size = New Size(74, 15)
        Label21.TabIndex = 78
        Label21.Text = "週期T2(秒)="
        ' 
        ' Label22
        ' 
        Label22.AutoSize = True
        Label22.Location = New Point(117, 61)
        Label22.Margin = New Padding(2, 0, 2, 0)
        Label22.Name = "Label22"
        Label22.Size = New Size(75, 15)
        Label22.TabIndex = 77
        Label22.Text = "波高H2(m)="
        Label22.TextAlign = ContentAlignment.TopCenter
        ' 
        ' Form1
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = SystemColors.ControlLight
        ClientSize = New Size(750, 616)
        Controls.Add(Incident2)
        Controls.Add(Label19)
        Controls.Add(Phasee2)
        Controls.Add(Label20)
        Controls.Add(Period2)
        Controls.Add(Wheight2)
        Controls.Add(Label21)
        Controls.Add(Label22)
        Controls.Add(Label15)
        Controls.Add(Label18)
        Controls.Add(Wtype)
        Controls.Add(Label17)
        Controls.Add(Incident1)
        Controls.Add(Label36)
        Controls.Add(Lss)
        Controls.Add(Lee)
        Controls.Add(Label44)
        Controls.Add(Label43)
        Controls.Add(Phii)
        Controls.Add(Thetaa)
        Controls.Add(Label42)
        Controls.Add(Label41)
        Controls.Add(Ydis)
        Controls.Add(Label40)
        Controls.Add(Xdis)
        Controls.Add(Label39)
        Controls.Add(Label16)
        Controls.Add(dL)
        Controls.Add(Label14)
        Controls.Add(Label13)
        Controls.Add(Phasee1)
        Controls.Add(Label12)
        Controls.Add(PictureBox1)
        Controls.Add(Label10)
        Controls.Add(Button6)
        Controls.Add(Button2)
        Controls.Add(Button1)
        Controls.Add(Period1)
        Controls.Add(Wheight1)
        Controls.Add(Depth)
        Controls.Add(Label5)
        Controls.Add(Label4)
        Controls.Add(Label3)
        Controls.Add(Label2)
        Controls.Add(Label1)
        Margin = New Padding(2, 2, 2, 2)
        Name = "Form1"
        Text = "Form1"
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Depth As TextBox
    Friend WithEvents Wheight1 As TextBox
    Friend WithEvents Period1 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents dL As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Xdis As TextBox
    Friend WithEvents Label40 As Label
    Friend WithEvents Ydis As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Thetaa As TextBox
    Friend WithEvents Phii As TextBox
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Lee As TextBox
    Friend WithEvents Lss As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents Incident1 As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Wtype As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Phasee1 As TextBox
    Friend WithEvents Incident2 As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Phasee2 As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Period2 As TextBox
    Friend WithEvents Wheight2 As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label

End Class
