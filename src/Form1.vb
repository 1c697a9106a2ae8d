' Sizes a speaker layout for a rectangular room using a speaker catalog read from an XML file next
' to the executable. Selection handlers copy the chosen speaker's row values and chosen options
' into form fields. Button2 then runs checkHeight, doCoverage and doPower in that order:
' doCoverage works out coverage radius, grid and speaker count, and doPower uses the shared row
' and column counts for per-speaker and total power. Input-change handlers call clearFields so old
' results never stay beside changed inputs. Feet or meters mode, chosen by RadioButton5, changes
' ear height, rounding and height limits.
Imports System.Xml

Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Filled in Form1_Load. Its "speakers" table is read by row through ComboBox1.SelectedIndex,
    ''' because the combo is bound to that table, and by column position rather than by name.
    ''' </summary>
    Dim dsSpeakers As New DataSet("speakers")
    ''' <summary>
    ''' Double fields set to Nothing start at 0. Selection handlers set them, and doCoverage and
    ''' doPower read them, so a handler must run before its value is used.
    ''' </summary>
    Dim sp_volume As Double = Nothing
    ''' <summary>
    ''' Holds the window capture taken in Button1_Click so that PrintPage can draw it.
    ''' </summary>
    Dim imgCapture As Image
    Dim coverage_factor As Double = Nothing
    Dim sp_sensitivity As Double = Nothing
    Dim sp_cov_angle As Double = Nothing
    ''' <summary>
    ''' Row and column counts written by doCoverage and reused by doPower for the total power, so
    ''' doPower must run after doCoverage.
    ''' </summary>
    Dim numrowslength As Double = Nothing
    Dim numrowswidth As Double = Nothing
    ''' <summary>
    ''' The five tap values written by doTaps for the active tap set. With ascending values, doPower
    ''' picks the smallest tap that covers the needed power.
    ''' </summary>
    Dim sp_tap1 As Double = Nothing
    Dim sp_tap2 As Double = Nothing
    Dim sp_tap3 As Double = Nothing
    Dim sp_tap4 As Double = Nothing
    Dim sp_tap5 As Double = Nothing
    Dim sp_max_pwr As Double = Nothing
    Dim sp_max_ht As Double = Nothing
    Dim sp_min_ht As Double = Nothing

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Windows Forms and the clipboard used in GetScreenCapture need a single-threaded apartment.
    ''' </summary>
    <STAThread()> _
    Shared Sub Main()
        Application.Run(New Form1)
    End Sub

#End Region

    ''' <summary>
    ''' An empty box passes without a message so the user can clear it. Any other non-numeric text
    ''' is rejected and reset to "", which raises this handler again and takes the empty branch.
    ''' </summary>
    Private Sub length_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles length.TextChanged
        If IsNumeric(length.Text) Then
            doArea()
        ElseIf length.Text = "" Then
            Exit Sub
        Else
            MessageBox.Show("Room Length must be a positive numeric.")
            length.Text = ""
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same rules as length_TextChanged, for the width box.
    ''' </summary>
    Private Sub room_width_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles room_width.TextChanged
        If IsNumeric(room_width.Text) Then
            doArea()
        ElseIf room_width.Text = "" Then
            Exit Sub
        Else
            MessageBox.Show("Room Width must be a positive numeric.")
            room_width.Text = ""
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Clears only the computed outputs, not the room area or the inputs, so the results always
    ''' need a fresh Button2 click after any input change.
    ''' </summary>
    Private Sub clearFields()
        area_coverage.Text = ""
        TextBox8.Text = ""
        TextBox7.Text = ""
        TextBox6.Text = ""
        TextBox5.Text = ""
        TextBox4.Text = ""
        TextBox3.Text = ""
        TextBox2.Text = ""
        num_speakers.Text = ""
    End Sub

    ''' <summary>
    ''' Chooses which tap set to load by the checked radio button: RadioButton1 reads columns 25-29,
    ''' RadioButton7 reads 30-34, and RadioButton2 reads 35-39. It always reads the row at
    ''' ComboBox1.SelectedIndex, so a speaker must already be selected.
    ''' </summary>
    Private Sub doTaps()
        If RadioButton1.Checked Then
            sp_tap1 = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(25))
            sp_tap2 = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(26))
            sp_tap3 = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(27))
            sp_tap4 = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(28))
            sp_tap5 = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(29))
        ElseIf RadioButton7.Checked Then
            sp_tap1 = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(30))
            sp_tap2 = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(31))
            sp_tap3 = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(32))
            sp_tap4 = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(33))
            sp_tap5 = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(34))
        ElseIf RadioButton2.Checked Then
            sp_tap1 = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(35))
            sp_tap2 = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(36))
            sp_tap3 = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(37))
            sp_tap4 = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(38))
            sp_tap5 = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(39))
        End If
        Label34.Text = "taps=" & sp_tap1 & "-" & sp_tap2 & "-" & sp_tap3 & "-" & sp_tap4 & "-" & sp_tap5 & "."
    End Sub

    ''' <summary>
    ''' The area uses raw numbers with no unit conversion, so it is in square feet or square meters
    ''' to match the current mode. Example: 40 by 30 gives 1200.
    ''' </summary>
    Private Sub doArea()

        If IsNumeric(length.Text) And IsNumeric(room_width.Text) Then
            area.Text = CStr(CDbl(length.Text) * CDbl(room_width.Text))
            clearFields()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' All dimensions stay in the current unit. The radius depends on sp_cov_angle from the
    ''' selected speaker and on coverage_factor from ComboBox2, so both selections must have run
    ''' first.
    ''' </summary>
    Private Sub doCoverage()
        Dim sp_edge_dist_length As Double = Nothing
        Dim sp_edge_dist_width As Double = Nothing
        Dim sp_actual_spacing As Double = Nothing
        Dim coverage_radius As Double = Nothing
        Dim ear_height As Double = Nothing

        If IsNumeric(speaker_height.Text) And IsNumeric(length.Text) And IsNumeric(room_width.Text) Then
            ' Ear height is subtracted from the mounting height: 4 in feet mode and 1.2 in meters
            ' mode.
            If RadioButton5.Checked Then
                ear_height = 4
            Else
                ear_height = 1.2
            End If
            ' Coverage radius is (mounting height minus ear_height) times tan(half angle),
            ' rounded to 0.01. Example: 12 ft with a 90 degree angle gives
            ' (12 - 4) * 1 = 8, so the area is about 201.1.
            coverage_radius = Math.Round(((CDbl(speaker_height.Text) - ear_height) * Math.Tan((sp_cov_angle / 2) * (Math.PI / 180))) * 100) / 100
            ' Circle area rounded to one decimal. Example: radius 8 gives 64π ≈ 201.06, shown as
            ' 201.1.
            area_coverage.Text = CStr((Math.Round((coverage_radius * coverage_radius * Math.PI) * 10)) / 10)

            If RadioButton5.Checked Then
                ' Spacing is radius times coverage_factor, rounded to 0.01. Example: radius 8 with
                ' the default factor 2 (ComboBox2 index 3) gives 16. Feet mode shows it as a whole
                ' number; meters mode shows one decimal.
                sp_actual_spacing = Math.Round(coverage_radius * coverage_factor * 100) / 100
                TextBox6.Text = CStr(Math.Round(sp_actual_spacing))
            Else
                sp_actual_spacing = Math.Round(coverage_radius * coverage_factor * 100) / 100
                TextBox6.Text = CStr(Math.Round(sp_actual_spacing * 10) / 10)
            End If

            ' Round(ratio - 0.5) acts as a floor, so the left side is the fractional part. Only a
            ' fraction above 0.6 adds a row. Example: length 42 with spacing 16 gives ratio 2.625,
            ' fraction 0.625, so 3 rows; length 40 gives 2.5, fraction 0.5, so 2 rows. With an
            ' exact 3.0, banker's rounding makes Round(2.5) = 2, so the fraction is 1.0 and the
            ' result stays 3.
            If CDbl(length.Text) / sp_actual_spacing - Math.Round(CDbl(length.Text) / sp_actual_spacing - 0.5) > 0.6 Then
                numrowslength = Math.Round(CDbl(length.Text) / sp_actual_spacing)

            Else
                numrowslength = Math.Round(CDbl(length.Text) / sp_actual_spacing - 0.5)
            End If

            ' A room shorter than the spacing gives 0 rows (ratio 0.3 floors to 0), so at least
            ' one row is forced.
            If numrowslength < 1 Then numrowslength = 1
            TextBox5.Text = CStr(numrowslength)

            If RadioButton5.Checked Then
                ' Puts the grid in the middle of the room: whatever length the gaps between rows
                ' don't use is split between the two ends. Example: 40 ft, 2 rows and 16 spacing
                ' give (40 - 16) / 2 = 12.
                sp_edge_dist_length = Math.Round((CDbl(length.Text) - (numrowslength - 1) * sp_actual_spacing) / 2)
            Else
                sp_edge_dist_length = Math.Round((((CDbl(length.Text) - (numrowslength - 1) * sp_actual_spacing) / 2) * 10)) / 10
            End If

            TextBox4.Text = CStr(sp_edge_dist_length)

            ' Same fraction-above-0.6 rule as the length, applied to the width.
            If CDbl(room_width.Text) / sp_actual_spacing - Math.Round(CDbl(room_width.Text) / sp_actual_spacing - 0.5) > 0.6 Then
                numrowswidth = Math.Round(CDbl(room_width.Text) / sp_actual_spacing)
            Else
                numrowswidth = Math.Round(CDbl(room_width.Text) / sp_actual_spacing - 0.5)
            End If

            If numrowswidth < 1 Then numrowswidth = 1
            TextBox2.Text = CStr(numrowswidth)

            If RadioButton5.Checked Then
                sp_edge_dist_width = Math.Round((CDbl(room_width.Text) - (numrowswidth - 1) * sp_actual_spacing) / 2)
            Else
                sp_edge_dist_width = Math.Round((((CDbl(room_width.Text) - (numrowswidth - 1) * sp_actual_spacing) / 2) * 10)) / 10
            End If

            TextBox3.Text = CStr(sp_edge_dist_width)

            ' The speaker count is the product of the two grid counts computed above.
            num_speakers.Text = CStr(numrowslength * numrowswidth)

            ' With a single speaker there is no spacing to report.
            If CDbl(num_speakers.Text) = 1 Then TextBox6.Text = "NA"

            doPower()
        Else
            clearFields()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Estimates the power each speaker needs from the target volume, the sensitivity and the
    ''' listening distance. It then either rounds that power up (RadioButton8) or snaps it to a
    ''' transformer tap, and multiplies by the speaker count and a headroom factor for the total.
    ''' </summary>
    Private Sub doPower()
        Dim maxOutputExceeded As Boolean = False
        Dim sp_assigned_pwr As Double = Nothing
        Dim sp_volume_adjust As Double = Nothing
        Dim sp_rev_volume As Double = Nothing
        Dim sp_calc_pwr As Double = Nothing


        If RadioButton5.Checked Then
            ' Distance correction in dB as 20·log10 of a height-based ratio. Example in feet: 12
            ' ft gives (12 - 4 - 3.28) / 3.28 ≈ 1.439, so about +3.16 dB. In meters, 3 m gives
            ' 0.8, so about -1.94 dB.
            sp_volume_adjust = 20 * (Math.Log((CDbl(speaker_height.Text) - 4 - 3.28) / 3.28) / Math.Log(10))
        Else
            sp_volume_adjust = 20 * (Math.Log((CDbl(speaker_height.Text) - 1.2 - 1) / 1) / Math.Log(10))
        End If

        sp_rev_volume = sp_volume - sp_sensitivity + sp_volume_adjust
        ' Turns the dB level into watts. Example: volume 80, sensitivity 86 and adjust 3.16 give
        ' -2.84 dB, which is about 0.52 W.
        sp_calc_pwr = 10 ^ (sp_rev_volume / 10)

        If RadioButton8.Checked Then
            ' Adding 0.5 before Math.Round rounds the power up to whole watts in most cases.
            ' Example: 0.52 becomes Round(1.02) = 1. The result is checked against the speaker's
            ' maximum power from column 8.
            sp_assigned_pwr = Math.Round(sp_calc_pwr + 0.5)
            If sp_assigned_pwr > sp_max_pwr Then
                MessageBox.Show("Maximum output is exceeded, select a higher output speaker.")

                maxOutputExceeded = True
            End If
        Else
            ' Scales by a fixed factor before choosing a tap. Example: 0.52 W becomes about 0.735
            ' W. The ladder below then takes the first tap at or above that value; anything above
            ' tap 5 is flagged as too much.
            sp_assigned_pwr = sp_calc_pwr * 1.4125375446227544
            If sp_assigned_pwr <= sp_tap1 Then
                sp_assigned_pwr = sp_tap1
            ElseIf sp_assigned_pwr > sp_tap1 And sp_assigned_pwr <= sp_tap2 Then
                sp_assigned_pwr = sp_tap2
            ElseIf sp_assigned_pwr > sp_tap2 And sp_assigned_pwr <= sp_tap3 Then
                sp_assigned_pwr = sp_tap3
            ElseIf sp_assigned_pwr > sp_tap3 And sp_assigned_pwr <= sp_tap4 Then
                sp_assigned_pwr = sp_tap4
            ElseIf sp_assigned_pwr > sp_tap4 And sp_assigned_pwr <= sp_tap5 Then
                sp_assigned_pwr = sp_tap5
            ElseIf sp_assigned_pwr > sp_tap5 Then
                MessageBox.Show("Maximum output is exceeded, select a higher output speaker.")

                maxOutputExceeded = True
            End If

        End If

        'output to power
        If maxOutputExceeded Then
            TextBox8.Text = "NA"
            TextBox7.Text = "NA"
            Exit Sub
        Else
            TextBox8.Text = CStr(sp_assigned_pwr)
            ' The ComboBox4 index picks the multiplier on the total: 1, 2 or 4 times speakers ×
            ' per-speaker power. Index 1, the default set in Form1_Load, doubles it.
            Select Case ComboBox4.SelectedIndex
                Case 0
                    TextBox7.Text = CStr(numrowslength * numrowswidth * sp_assigned_pwr)

                Case 1
                    TextBox7.Text = CStr(numrowslength * numrowswidth * sp_assigned_pwr * 2)

                Case 2
                    TextBox7.Text = CStr(numrowslength * numrowswidth * sp_assigned_pwr * 4)
            End Select
        End If
        Exit Sub
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The catalog path is made by replacing the executable's file name in its own path, so the
        ' XML must sit in the same folder and the executable must keep its file name.
        Dim sSpeakerPath As String = Replace(System.Reflection.Assembly.GetExecutingAssembly.Location, "Spec v3.0.exe", "speakers.xml")
        dsSpeakers.ReadXml(sSpeakerPath)
        With ComboBox1
            ' The table is bound before the defaults below are set, because the RadioButton7
            ' handler calls doTaps, which reads the row selected in ComboBox1.
            .DataSource = dsSpeakers.Tables("speakers")
            .DisplayMember = "sp_id"
        End With

        ' Setting these indexes runs their SelectedIndexChanged handlers. That gives
        ' coverage_factor 2, sp_volume 80 and a ×2 headroom multiplier as starting values.
        ComboBox2.SelectedIndex = 3
        ComboBox3.SelectedIndex = 1
        ComboBox4.SelectedIndex = 1
        RadioButton7.Checked = True
        Exit Sub
    End Sub

    ''' <summary>
    ''' Sends a PrintScreen keystroke and reads the bitmap that lands on the clipboard. Without
    ''' FullScreen the key is sent with Alt, which captures only the active window. If the clipboard
    ''' holds no bitmap, the result is Nothing.
    ''' </summary>
    Public Function GetScreenCapture(Optional ByVal FullScreen As Boolean = False) As Image
        If FullScreen = True Then
            SendKeys.SendWait("{PRTSC 2}")
        Else
            SendKeys.SendWait("%{PRTSC}")
        End If
        Dim iData As IDataObject = Clipboard.GetDataObject()
        GetScreenCapture = CType(iData.GetData(DataFormats.Bitmap), Image)
    End Function

    ''' <summary>
    ''' Draws the single captured image at 100,100. HasMorePages is never set, so the job is one
    ''' page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.DrawImage(imgCapture, 100, 100)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The capture is taken before Print starts so that the PrintPage handler has an image to
        ' draw.
        imgCapture = GetScreenCapture(False)
        PrintDocument1.DefaultPageSettings.Landscape = True
        PrintDocument1.Print()
    End Sub

    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
        If RadioButton7.Checked Then
            clearFields()
            doTaps()
        End If
    End Sub

    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged
        If RadioButton8.Checked Then
            clearFields()

            Exit Sub
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Coverage angle (column 2) and sensitivity (column 1) drive doCoverage and doPower. Taps,
        ' maximum power (8) and the height range (23, 24) are reloaded here too, so every result
        ' depends on the current row.
        sp_cov_angle = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(2))
        sp_sensitivity = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(1))
        ' The picture file name comes from column 3 and is resolved in the executable's folder,
        ' the same way as the catalog.
        PictureBox2.Image = Image.FromFile(Replace(System.Reflection.Assembly.GetExecutingAssembly.Location, "Spec v3.0.exe", CStr(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(3))))
        doTaps()
        sp_max_pwr = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(8))
        sp_min_ht = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(23))
        sp_max_ht = CDbl(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(24))
        Label17.Text = CStr(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(9))
        Label19.Text = CStr(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(10))
        Label22.Text = CStr(sp_sensitivity) + " dB"
        Label20.Text = CStr(sp_max_pwr) + "W"
        Label26.Text = CStr(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(11))
        Label24.Text = CStr(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(12))
        Label30.Text = CStr(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(13))
        Label28.Text = CStr(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(14))
        Label32.Text = CStr(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(15))
        Label38.Text = CStr(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(16))

        ' If the length column is empty, the label switches to "Visible Height" and shows column
        ' 21 instead. The diameter block below uses the same fallback with columns 18 and 22.
        If dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(17) = "" Then
            Label37.Text = "Visible Height"
            Label36.Text = CStr(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(21))
        Else
            Label37.Text = "Length"
            Label36.Text = CStr(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(17))
        End If

        If dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(18) = "" Then
            Label43.Text = "Visible Diameter"
            Label42.Text = CStr(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(22))
        Else

            Label43.Text = "Diameter"
            Label42.Text = CStr(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(18))
        End If

        Label40.Text = CStr(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(19))
        Label44.Text = CStr(dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(20))

        ' An extra label is shown only for one specific model id in column 0.
        If dsSpeakers.Tables("speakers").Rows(ComboBox1.SelectedIndex)(0) = "CM-EZ-8" Then
            Label51.Visible = True

        Else
            Label51.Visible = False
        End If

        clearFields()
        Exit Sub
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Indexes 0-5 map to spacing multipliers from 1 to 2.82. A larger factor spreads the
        ' speakers further apart, giving fewer rows in doCoverage.
        Select Case ComboBox2.SelectedIndex
            Case 0
                coverage_factor = 1
            Case 1
                coverage_factor = 1.414
            Case 2
                coverage_factor = 1.67
            Case 3
                coverage_factor = 2
            Case 4
                coverage_factor = 2.37
            Case 5
                coverage_factor = 2.82
        End Select
        clearFields()
        Exit Sub
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' Indexes 0-2 are fixed volumes of 70, 80 and 90 and hide the custom box. Index 3 reads
        ' the custom box TextBox9 and shows it with its labels.
        Select Case ComboBox3.SelectedIndex
            Case 0
                sp_volume = 70
                TextBox9.Visible = False
                Label9.Visible = False
                Label15.Visible = False
            Case 1
                sp_volume = 80
                TextBox9.Visible = False
                Label9.Visible = False
                Label15.Visible = False
            Case 2
                sp_volume = 90
                TextBox9.Visible = False
                Label9.Visible = False
                Label15.Visible = False
            Case 3
                sp_volume = CDbl(TextBox9.Text)
                TextBox9.Visible = True
                Label9.Visible = True
                Label15.Visible = True
        End Select
        clearFields()
        Exit Sub
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        ' Index 0 is the ×1 multiplier in doPower, so the user is warned when choosing it.
        If ComboBox4.SelectedIndex = 0 Then
            MessageBox.Show("Note: This headroom setting provides no safety margin.")
        End If
        clearFields()
        Exit Sub
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        LinkLabel1.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.norbedor.example")
    End Sub

    ''' <summary>
    ''' Clears the height because a value typed in the other unit would no longer be valid, then
    ''' sets the unit labels to feet.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked Then
            Label47.Text = "sq ft"
            Label48.Text = "ft"
            Label49.Text = "ft"
            Label50.Text = "ft"
            speaker_height.Text = ""
            clearFields()
        End If
    End Sub

    ''' <summary>
    ''' Meters counterpart of RadioButton5_CheckedChanged, with metric unit labels.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton6.Checked Then
            Label47.Text = "sq m"
            Label48.Text = "m"
            Label49.Text = "m"
            Label50.Text = "m"
            speaker_height.Text = ""
            clearFields()
        End If
    End Sub

    ''' <summary>
    ''' Checks the mounting height in the current unit. Below the hard minimum (8 ft or 2.4 m), the
    ''' value is cleared. Outside the speaker's range from columns 23 and 24, it only warns and
    ''' keeps the value. doCoverage still runs after this in Button2_Click.
    ''' </summary>
    Private Sub checkHeight()
        Dim sp_min_ht_m As Double = Nothing
        Dim sp_max_ht_m As Double = Nothing

        If IsNumeric(speaker_height.Text) Then
            If RadioButton5.Checked = True Then
                If CDbl(speaker_height.Text) >= 8 Then
                    If Not (CDbl(speaker_height.Text) >= sp_min_ht And CDbl(speaker_height.Text) <= sp_max_ht) Then
                        MessageBox.Show("Speaker Height is out of the optimal range of " & sp_min_ht & " - " & sp_max_ht & " feet. Performance may be affected. Please contact NorbeDor for specification assistance (800-555-0100).")
                    End If
                    clearFields()
                Else
                    MessageBox.Show("Speaker Height must be 8 feet or higher.")
                    speaker_height.Focus()
                    speaker_height.Text = ""
                    Exit Sub
                End If
            Else
                If CDbl(speaker_height.Text) >= 2.4 Then
                    ' The catalog range is in feet. It is divided by 3.28 and rounded to 0.1 m, so
                    ' 8 ft becomes 2.44, shown as 2.4.
                    sp_min_ht_m = Math.Round((sp_min_ht / 3.28) * 10) / 10
                    sp_max_ht_m = Math.Round((sp_max_ht / 3.28) * 10) / 10
                    If Not (CDbl(speaker_height.Text) >= sp_min_ht_m And CDbl(speaker_height.Text) <= sp_max_ht_m) Then
                        MessageBox.Show("Speaker Height is out of the optimal range of " & sp_min_ht_m & " - " & sp_max_ht_m & " meters. Performance may be affected. Please contact NorbeDor for specification assistance (800-555-0100).")
                    End If
                    clearFields()
                Else
                    MessageBox.Show("Speaker Height must be 2.4 meters or higher.")
                    speaker_height.Focus()
                    speaker_height.Text = ""
                    Exit Sub
                End If
            End If
        Else
            If speaker_height.Text <> "" Then
                MessageBox.Show("Speaker Height must be a positive numeric.")
                speaker_height.Focus()
                speaker_height.Text = ""
                Exit Sub
            Else
                MessageBox.Show("Please enter Speaker Height.")
                speaker_height.Focus()
                Exit Sub
            End If
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' The empty-field messages don't stop the run. checkHeight and doCoverage always run
    ''' afterwards, and doCoverage clears the outputs when any input is not numeric.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If length.Text = "" Then
            MessageBox.Show("Please enter Room Length.")
            length.Focus()
        End If

        If room_width.Text = "" Then
            MessageBox.Show("Please enter Room Width.")
            room_width.Focus()
        End If

        If ComboBox3.SelectedIndex = 3 Then
            sp_volume = CDbl(TextBox9.Text)
            ' An out-of-range custom volume first goes into sp_volume. Resetting the box to 80
            ' raises TextBox9_TextChanged, which sets sp_volume back to 80.
            If CDbl(TextBox9.Text) < 50 Or CDbl(TextBox9.Text) > 120 Then
                MessageBox.Show("Volume must be between 50 and 120 dB.")
                TextBox9.Text = 80
                TextBox9.Focus()
            End If
        End If
        checkHeight()
        doCoverage()

    End Sub

    ''' <summary>
    ''' No checking happens while typing; the height is checked only when Button2 runs checkHeight.
    ''' </summary>
    Private Sub speaker_height_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles speaker_height.TextChanged
        clearFields()
        Exit Sub
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        LinkLabel2.LinkVisited = True
        ' The help file path is built by the same file-name replacement as the catalog path.
        Dim sHelpPath As String = Replace(System.Reflection.Assembly.GetExecutingAssembly.Location, "Spec v3.0.exe", "Spec3help.htm")
        System.Diagnostics.Process.Start(sHelpPath)
    End Sub

    ''' <summary>
    ''' Acts only when the custom volume option (index 3) is selected. Empty or non-numeric text is
    ''' reset to 80, which raises this handler again with a numeric value.
    ''' </summary>
    Private Sub TextBox9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox9.TextChanged
        If ComboBox3.SelectedIndex = 3 Then
            If IsNumeric(TextBox9.Text) Then
                sp_volume = CDbl(TextBox9.Text)
                clearFields()
            Else
                MessageBox.Show("Volume must be between 50 and 120 dB.")
                TextBox9.Text = 80
                TextBox9.Focus()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switching tap sets reloads the taps and clears results, because doPower's tap choice depends
    ''' on them.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked Then
            clearFields()
            doTaps()
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then
            clearFields()
            doTaps()
        End If
    End Sub
End Class
