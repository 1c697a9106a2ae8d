Imports System.Drawing.Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

    'NOTE: The following procedure is required by the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New Label()
        Me.ComboBox1 = New ComboBox()
        Me.Panel2 = New Panel()
        Me.RadioButton5 = New RadioButton()
        Me.RadioButton6 = New RadioButton()
        Me.Label2 = New Label()
        Me.length = New TextBox()
        Me.Label48 = New Label()
        Me.Label3 = New Label()
        Me.room_width = New TextBox()
        Me.Label49 = New Label()
        Me.Label4 = New Label()
        Me.area = New TextBox()
        Me.Label47 = New Label()
        Me.Label5 = New Label()
        Me.speaker_height = New TextBox()
        Me.Label50 = New Label()
        Me.Label6 = New Label()
        Me.ComboBox2 = New ComboBox()
        Me.Label7 = New Label()
        Me.ComboBox3 = New ComboBox()
        Me.Label9 = New Label()
        Me.TextBox9 = New TextBox()
        Me.Label15 = New Label()
        Me.Label8 = New Label()
        Me.ComboBox4 = New ComboBox()
        Me.RadioButton1 = New RadioButton()
        Me.RadioButton7 = New RadioButton()
        Me.RadioButton2 = New RadioButton()
        Me.RadioButton8 = New RadioButton()
        Me.Label34 = New Label()
        Me.Button2 = New Button()
        Me.Button1 = New Button()
        Me.Label10 = New Label()
        Me.area_coverage = New TextBox()
        Me.Label11 = New Label()
        Me.TextBox6 = New TextBox()
        Me.Label12 = New Label()
        Me.TextBox5 = New TextBox()
        Me.TextBox2 = New TextBox()
        Me.Label13 = New Label()
        Me.TextBox4 = New TextBox()
        Me.TextBox3 = New TextBox()
        Me.Label14 = New Label()
        Me.num_speakers = New TextBox()
        Me.Label46 = New Label()
        Me.TextBox8 = New TextBox()
        Me.TextBox7 = New TextBox()
        Me.TextBox1 = New TextBox()
        Me.PictureBox2 = New PictureBox()
        Me.Label23 = New Label()
        Me.Label22 = New Label()
        Me.Label21 = New Label()
        Me.Label20 = New Label()
        Me.Label16 = New Label()
        Me.Label17 = New Label()
        Me.Label18 = New Label()
        Me.Label19 = New Label()
        Me.Label27 = New Label()
        Me.Label26 = New Label()
        Me.Label25 = New Label()
        Me.Label24 = New Label()
        Me.Label31 = New Label()
        Me.Label30 = New Label()
        Me.Label29 = New Label()
        Me.Label28 = New Label()
        Me.Label33 = New Label()
        Me.Label32 = New Label()
        Me.Label39 = New Label()
        Me.Label38 = New Label()
        Me.Label37 = New Label()
        Me.Label36 = New Label()
        Me.Label43 = New Label()
        Me.Label42 = New Label()
        Me.Label41 = New Label()
        Me.Label40 = New Label()
        Me.Label45 = New Label()
        Me.Label44 = New Label()
        Me.Label51 = New Label()
        Me.LinkLabel1 = New LinkLabel()
        Me.LinkLabel2 = New LinkLabel()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Label1
        Me.Label1.Location = New Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Speaker model"
        'ComboBox1
        Me.ComboBox1.Location = New Point(150, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Width = 170
        Me.ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        'Panel2
        Me.Panel2.Location = New Point(150, 40)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New Size(170, 26)
        Me.Panel2.Controls.AddRange(New Control() {Me.RadioButton5, Me.RadioButton6})
        'RadioButton5
        Me.RadioButton5.Location = New Point(0, 3)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Width = 70
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Text = "Feet"
        'RadioButton6
        Me.RadioButton6.Location = New Point(80, 3)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Width = 80
        Me.RadioButton6.Text = "Metric"
        'Label2
        Me.Label2.Location = New Point(12, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Text = "Room length"
        'length
        Me.length.Location = New Point(150, 72)
        Me.length.Name = "length"
        Me.length.Width = 120
        'Label48
        Me.Label48.Location = New Point(276, 75)
        Me.Label48.Name = "Label48"
        Me.Label48.AutoSize = True
        Me.Label48.Text = "ft"
        'Label3
        Me.Label3.Location = New Point(12, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.Label3.Text = "Room width"
        'room_width
        Me.room_width.Location = New Point(150, 100)
        Me.room_width.Name = "room_width"
        Me.room_width.Width = 120
        'Label49
        Me.Label49.Location = New Point(276, 103)
        Me.Label49.Name = "Label49"
        Me.Label49.AutoSize = True
        Me.Label49.Text = "ft"
        'Label4
        Me.Label4.Location = New Point(12, 131)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.Label4.Text = "Room area"
        'area
        Me.area.Location = New Point(150, 128)
        Me.area.Name = "area"
        Me.area.Width = 120
        Me.area.ReadOnly = True
        'Label47
        Me.Label47.Location = New Point(276, 131)
        Me.Label47.Name = "Label47"
        Me.Label47.AutoSize = True
        Me.Label47.Text = "sq ft"
        'Label5
        Me.Label5.Location = New Point(12, 159)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.Label5.Text = "Speaker height"
        'speaker_height
        Me.speaker_height.Location = New Point(150, 156)
        Me.speaker_height.Name = "speaker_height"
        Me.speaker_height.Width = 120
        'Label50
        Me.Label50.Location = New Point(276, 159)
        Me.Label50.Name = "Label50"
        Me.Label50.AutoSize = True
        Me.Label50.Text = "ft"
        'Label6
        Me.Label6.Location = New Point(12, 195)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.Label6.Text = "Coverage pattern"
        'ComboBox2
        Me.ComboBox2.Location = New Point(150, 192)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Width = 190
        Me.ComboBox2.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ComboBox2.Items.AddRange(New Object() {"Center to center (x1)", "Minimum overlap (x1.414)", "Partial overlap (x1.67)", "Edge to edge (x2)", "Small gap (x2.37)", "Wide gap (x2.82)"})
        'Label7
        Me.Label7.Location = New Point(12, 223)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.Label7.Text = "Listening level"
        'ComboBox3
        Me.ComboBox3.Location = New Point(150, 220)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Width = 190
        Me.ComboBox3.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ComboBox3.Items.AddRange(New Object() {"70 dB", "80 dB", "90 dB", "Custom level"})
        'Label9
        Me.Label9.Location = New Point(12, 251)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.Label9.Visible = False
        Me.Label9.Text = "Custom level"
        'TextBox9
        Me.TextBox9.Location = New Point(150, 248)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Width = 60
        Me.TextBox9.Visible = False
        Me.TextBox9.Text = "80"
        'Label15
        Me.Label15.Location = New Point(216, 251)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.Label15.Visible = False
        Me.Label15.Text = "dB (50 - 120)"
        'Label8
        Me.Label8.Location = New Point(12, 279)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.Label8.Text = "Headroom"
        'ComboBox4
        Me.ComboBox4.Location = New Point(150, 276)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Width = 190
        Me.ComboBox4.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ComboBox4.Items.AddRange(New Object() {"None (x1)", "3 dB (x2)", "6 dB (x4)"})
        'RadioButton1
        Me.RadioButton1.Location = New Point(150, 308)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Width = 190
        Me.RadioButton1.Text = "25 V taps"
        'RadioButton7
        Me.RadioButton7.Location = New Point(150, 332)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Width = 190
        Me.RadioButton7.Text = "70 V taps"
        'RadioButton2
        Me.RadioButton2.Location = New Point(150, 356)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Width = 190
        Me.RadioButton2.Text = "100 V taps"
        'RadioButton8
        Me.RadioButton8.Location = New Point(150, 380)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Width = 190
        Me.RadioButton8.Text = "Direct (8 ohm), no taps"
        'Label34
        Me.Label34.Location = New Point(150, 410)
        Me.Label34.Name = "Label34"
        Me.Label34.AutoSize = True
        Me.Label34.Text = "taps="
        'Button2
        Me.Button2.Location = New Point(150, 440)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New Size(90, 28)
        Me.Button2.Text = "Calculate"
        'Button1
        Me.Button1.Location = New Point(250, 440)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New Size(90, 28)
        Me.Button1.Text = "Print"
        'Label10
        Me.Label10.Location = New Point(360, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.Label10.Text = "Coverage area of one speaker"
        'area_coverage
        Me.area_coverage.Location = New Point(565, 12)
        Me.area_coverage.Name = "area_coverage"
        Me.area_coverage.Width = 65
        Me.area_coverage.ReadOnly = True
        'Label11
        Me.Label11.Location = New Point(360, 43)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.Label11.Text = "Spacing between speakers"
        'TextBox6
        Me.TextBox6.Location = New Point(565, 40)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Width = 65
        Me.TextBox6.ReadOnly = True
        'Label12
        Me.Label12.Location = New Point(360, 71)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.Label12.Text = "Rows along length / width"
        'TextBox5
        Me.TextBox5.Location = New Point(565, 68)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Width = 65
        Me.TextBox5.ReadOnly = True
        'TextBox2
        Me.TextBox2.Location = New Point(635, 68)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Width = 65
        Me.TextBox2.ReadOnly = True
        'Label13
        Me.Label13.Location = New Point(360, 99)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.Label13.Text = "Edge distance length / width"
        'TextBox4
        Me.TextBox4.Location = New Point(565, 96)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Width = 65
        Me.TextBox4.ReadOnly = True
        'TextBox3
        Me.TextBox3.Location = New Point(635, 96)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Width = 65
        Me.TextBox3.ReadOnly = True
        'Label14
        Me.Label14.Location = New Point(360, 127)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.Label14.Text = "Number of speakers"
        'num_speakers
        Me.num_speakers.Location = New Point(565, 124)
        Me.num_speakers.Name = "num_speakers"
        Me.num_speakers.Width = 65
        Me.num_speakers.ReadOnly = True
        'Label46
        Me.Label46.Location = New Point(360, 155)
        Me.Label46.Name = "Label46"
        Me.Label46.AutoSize = True
        Me.Label46.Text = "Watts per speaker / total"
        'TextBox8
        Me.TextBox8.Location = New Point(565, 152)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Width = 65
        Me.TextBox8.ReadOnly = True
        'TextBox7
        Me.TextBox7.Location = New Point(635, 152)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Width = 65
        Me.TextBox7.ReadOnly = True
        'TextBox1
        Me.TextBox1.Location = New Point(360, 188)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New Size(340, 44)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Text = "Project notes"
        'PictureBox2
        Me.PictureBox2.Location = New Point(360, 245)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New Size(200, 200)
        Me.PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
        Me.PictureBox2.BorderStyle = BorderStyle.FixedSingle
        'Label23
        Me.Label23.Location = New Point(720, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.Label23.Text = "Sensitivity"
        'Label22
        Me.Label22.Location = New Point(845, 15)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        'Label21
        Me.Label21.Location = New Point(720, 39)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.Label21.Text = "Maximum power"
        'Label20
        Me.Label20.Location = New Point(845, 39)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        'Label16
        Me.Label16.Location = New Point(720, 63)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.Label16.Text = "Frequency response"
        'Label17
        Me.Label17.Location = New Point(845, 63)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        'Label18
        Me.Label18.Location = New Point(720, 87)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.Label18.Text = "Impedance"
        'Label19
        Me.Label19.Location = New Point(845, 87)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        'Label27
        Me.Label27.Location = New Point(720, 111)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.Label27.Text = "Woofer"
        'Label26
        Me.Label26.Location = New Point(845, 111)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        'Label25
        Me.Label25.Location = New Point(720, 135)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.Label25.Text = "Tweeter"
        'Label24
        Me.Label24.Location = New Point(845, 135)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        'Label31
        Me.Label31.Location = New Point(720, 159)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.Label31.Text = "Crossover"
        'Label30
        Me.Label30.Location = New Point(845, 159)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        'Label29
        Me.Label29.Location = New Point(720, 183)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.Label29.Text = "Enclosure"
        'Label28
        Me.Label28.Location = New Point(845, 183)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        'Label33
        Me.Label33.Location = New Point(720, 207)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.Label33.Text = "Grille"
        'Label32
        Me.Label32.Location = New Point(845, 207)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        'Label39
        Me.Label39.Location = New Point(720, 231)
        Me.Label39.Name = "Label39"
        Me.Label39.AutoSize = True
        Me.Label39.Text = "Cutout"
        'Label38
        Me.Label38.Location = New Point(845, 231)
        Me.Label38.Name = "Label38"
        Me.Label38.AutoSize = True
        'Label37
        Me.Label37.Location = New Point(720, 255)
        Me.Label37.Name = "Label37"
        Me.Label37.AutoSize = True
        Me.Label37.Text = "Length"
        'Label36
        Me.Label36.Location = New Point(845, 255)
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        'Label43
        Me.Label43.Location = New Point(720, 279)
        Me.Label43.Name = "Label43"
        Me.Label43.AutoSize = True
        Me.Label43.Text = "Diameter"
        'Label42
        Me.Label42.Location = New Point(845, 279)
        Me.Label42.Name = "Label42"
        Me.Label42.AutoSize = True
        'Label41
        Me.Label41.Location = New Point(720, 303)
        Me.Label41.Name = "Label41"
        Me.Label41.AutoSize = True
        Me.Label41.Text = "Weight"
        'Label40
        Me.Label40.Location = New Point(845, 303)
        Me.Label40.Name = "Label40"
        Me.Label40.AutoSize = True
        'Label45
        Me.Label45.Location = New Point(720, 327)
        Me.Label45.Name = "Label45"
        Me.Label45.AutoSize = True
        Me.Label45.Text = "Mounting"
        'Label44
        Me.Label44.Location = New Point(845, 327)
        Me.Label44.Name = "Label44"
        Me.Label44.AutoSize = True
        'Label51
        Me.Label51.Location = New Point(720, 359)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New Size(250, 40)
        Me.Label51.Text = "Note: the CM-EZ-8 mounts only with its EZ bracket kit."
        'LinkLabel1
        Me.LinkLabel1.Location = New Point(720, 420)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Text = "www.norbedor.example"
        'LinkLabel2
        Me.LinkLabel2.Location = New Point(720, 446)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Text = "Help"
        'Form1
        Me.ClientSize = New Size(1000, 480)
        Me.Controls.AddRange(New Control() {Me.Label1, Me.ComboBox1, Me.Panel2, Me.Label2, Me.length, _
            Me.Label48, Me.Label3, Me.room_width, Me.Label49, Me.Label4, Me.area, Me.Label47, Me.Label5, _
            Me.speaker_height, Me.Label50, Me.Label6, Me.ComboBox2, Me.Label7, Me.ComboBox3, Me.Label9, _
            Me.TextBox9, Me.Label15, Me.Label8, Me.ComboBox4, Me.RadioButton1, Me.RadioButton7, _
            Me.RadioButton2, Me.RadioButton8, Me.Label34, Me.Button2, Me.Button1, Me.Label10, _
            Me.area_coverage, Me.Label11, Me.TextBox6, Me.Label12, Me.TextBox5, Me.TextBox2, Me.Label13, _
            Me.TextBox4, Me.TextBox3, Me.Label14, Me.num_speakers, Me.Label46, Me.TextBox8, Me.TextBox7, _
            Me.TextBox1, Me.PictureBox2, Me.Label23, Me.Label22, Me.Label21, Me.Label20, Me.Label16, _
            Me.Label17, Me.Label18, Me.Label19, Me.Label27, Me.Label26, Me.Label25, Me.Label24, Me.Label31, _
            Me.Label30, Me.Label29, Me.Label28, Me.Label33, Me.Label32, Me.Label39, Me.Label38, Me.Label37, _
            Me.Label36, Me.Label43, Me.Label42, Me.Label41, Me.Label40, Me.Label45, Me.Label44, Me.Label51, _
            Me.LinkLabel1, Me.LinkLabel2})
        Me.Name = "Form1"
        Me.Text = "Ceiling Speaker Layout"
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents length As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents area As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents area_coverage As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents speaker_height As System.Windows.Forms.TextBox
    Friend WithEvents room_width As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents num_speakers As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label

End Class
