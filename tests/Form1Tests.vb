''' <summary>
''' xUnit tests that drive Form1 directly, one fresh shown form per test disposed by Using. Each
''' test types room length, width and speaker height through Calculate, which clicks Button2, then
''' reads the result boxes, with AssertResults fixing their order. Tests that expect a modal
''' MessageBox open a MessageCloser first, so its timer closes the box and the test can go on. Those
''' tests then check how many boxes were closed.
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' Showing the form is needed because Button.PerformClick only raises Click when the button can
    ''' be selected, which a hidden form's button cannot.
    ''' </summary>
    Private Shared Function Start() As Form1
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' All three boxes are filled before the click, so any TextChanged checks on them, such as the
    ''' height check, run before Button2 calculates.
    ''' </summary>
    Private Shared Sub Calculate(ByVal f As Form1, ByVal len As String, ByVal wid As String, ByVal height As String)
        f.length.Text = len
        f.room_width.Text = wid
        f.speaker_height.Text = height
        f.Button2.PerformClick()
    End Sub

    Private Shared Sub AssertResults(ByVal f As Form1, ParamArray expected() As String)
        ' The nine expected values must follow this box order, so "201.1" goes to area_coverage
        ' and the last value to TextBox7. Assert.Equal compares the two arrays element by element,
        ' so a wrong count also fails.
        Dim fields() As TextBox = {f.area_coverage, f.TextBox6, f.TextBox5, f.TextBox2, f.TextBox4, f.TextBox3, f.num_speakers, f.TextBox8, f.TextBox7}
        Assert.Equal(expected, fields.Select(Function(t) t.Text).ToArray())
    End Sub

    <Fact>
    Public Sub StartListsModelsAndSetsDefaults()
        Using f = Start()
            Assert.Equal(3, f.ComboBox1.Items.Count)
            Assert.Equal("CM-6", f.ComboBox1.Text)
            Assert.Equal(3, f.ComboBox2.SelectedIndex)
            Assert.Equal(1, f.ComboBox3.SelectedIndex)
            Assert.Equal(1, f.ComboBox4.SelectedIndex)
            Assert.True(f.RadioButton7.Checked)
            Assert.Equal("87 dB", f.Label22.Text)
            Assert.Equal("taps=1-2-4-8-16.", f.Label34.Text)
            Assert.NotNull(f.PictureBox2.Image)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAModelShowsItsSpecsTapsNoteAndCaptions()
        Using f = Start()
            Assert.False(f.Label51.Visible)
            Assert.Equal("Length", f.Label37.Text)
            Assert.Equal("6.1 in", f.Label36.Text)
            Dim firstPicture = f.PictureBox2.Image
            ' Setting SelectedIndex raises the combo box's change handling synchronously, so the
            ' new specs and picture can be checked on the next line.
            f.ComboBox1.SelectedIndex = 1
            Assert.NotSame(firstPicture, f.PictureBox2.Image)
            Assert.Equal({"89 dB", "60W", "50 Hz - 20 kHz", "8 ohm", "8 in treated paper cone", "1 in coaxial dome", "2.8 kHz", "Open back", "Magnetic steel", "10.5 in", "9 lb", "EZ bracket kit"},
                         {f.Label22.Text, f.Label20.Text, f.Label17.Text, f.Label19.Text, f.Label26.Text, f.Label24.Text, f.Label30.Text, f.Label28.Text, f.Label32.Text, f.Label38.Text, f.Label40.Text, f.Label44.Text})
            Assert.Equal("taps=2-4-8-15-30.", f.Label34.Text)
            Assert.True(f.Label51.Visible)
            Assert.Equal({"Visible Height", "0.5 in", "Visible Diameter", "11.2 in"}, {f.Label37.Text, f.Label36.Text, f.Label43.Text, f.Label42.Text})
        End Using
    End Sub

    <Fact>
    Public Sub RoomSizeGivesAreaAndRefusesText()
        ' MessageCloser must exist before the bad input, because MessageBox.Show blocks this
        ' thread until the timer closes it.
        Using f = Start(), closer As New MessageCloser()
            f.length.Text = "45"
            f.room_width.Text = "40"
            Assert.Equal("1800", f.area.Text)
            ' Non-numeric text is wiped and one message box is shown, which Shown counts.
            f.length.Text = "abc"
            Assert.Equal("", f.length.Text)
            Assert.Equal(1, closer.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub UnitsChangeLabelsAndEmptyHeight()
        Using f = Start()
            Calculate(f, "45", "40", "12")
            ' Switching units relabels the fields and also empties the height and the earlier
            ' results.
            f.RadioButton6.Checked = True
            Assert.Equal({"sq m", "m", "m", "m"}, {f.Label47.Text, f.Label48.Text, f.Label49.Text, f.Label50.Text})
            Assert.Equal("", f.speaker_height.Text)
            Assert.Equal("", f.area_coverage.Text)
            f.RadioButton5.Checked = True
            Assert.Equal({"sq ft", "ft", "ft", "ft"}, {f.Label47.Text, f.Label48.Text, f.Label49.Text, f.Label50.Text})
        End Using
    End Sub

    <Fact>
    Public Sub TapSetShowsItsTapsAndClearsResults()
        Using f = Start()
            Calculate(f, "45", "40", "12")
            ' Changing the tap set rewrites the taps note and clears the previous results, as
            ' TextBox8 shows.
            f.RadioButton2.Checked = True
            Assert.Equal("taps=2-4-8-16-30.", f.Label34.Text)
            Assert.Equal("", f.TextBox8.Text)
            f.RadioButton1.Checked = True
            Assert.Equal("taps=0.5-1-2-4-8.", f.Label34.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OptionsShowCustomLevelWarnAndClearResults()
        Using f = Start(), closer As New MessageCloser()
            Assert.False(f.TextBox9.Visible)
            f.ComboBox3.SelectedIndex = 3
            Assert.True(f.TextBox9.Visible And f.Label9.Visible And f.Label15.Visible)
            Calculate(f, "45", "40", "12")
            ' ComboBox2 and ComboBox4 each clear TextBox7. Calculate is run again before the
            ' second change, so that clearing is seen on its own. Across the whole test only one
            ' message box appears.
            f.ComboBox2.SelectedIndex = 0
            Assert.Equal("", f.TextBox7.Text)
            Calculate(f, "45", "40", "13")
            f.ComboBox4.SelectedIndex = 0
            Assert.Equal("", f.TextBox7.Text)
            Assert.Equal(1, closer.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub CalculatesRoomInFeet()
        Using f = Start()
            Calculate(f, "45", "41", "12")
            ' A 45 by 41 ft room at 12 ft height with the default model and options. All nine
            ' boxes are pinned, so any change to the formulas shows here.
            AssertResults(f, "201.1", "16", "3", "2", "6", "12", "6", "1", "12")
        End Using
    End Sub

    <Fact>
    Public Sub CalculatesRoomInMetres()
        Using f = Start()
            f.ComboBox1.SelectedIndex = 1
            f.RadioButton6.Checked = True
            Calculate(f, "15", "12", "3.6")
            AssertResults(f, "37", "6.9", "2", "2", "4.1", "2.6", "4", "2", "16")
        End Using
    End Sub

    <Fact>
    Public Sub HeightBelowMinimumIsRefusedAndOutOfRangeWarned()
        Using f = Start(), closer As New MessageCloser()
            ' 7 is below the minimum, so the height is cleared and no result is written. Across
            ' the three calculations in this test, three message boxes appear in total.
            Calculate(f, "45", "40", "7")
            Assert.Equal("", f.speaker_height.Text)
            AssertResults(f, "", "", "", "", "", "", "", "", "")
            Calculate(f, "45", "40", "20")
            Assert.Equal("804.2", f.area_coverage.Text)
            f.RadioButton6.Checked = True
            Calculate(f, "15", "12", "2.3")
            Assert.Equal("", f.speaker_height.Text)
            Assert.Equal("", f.area_coverage.Text)
            Assert.Equal(3, closer.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub TapIsSmallestAtOrAboveScaledPowerElseNA()
        Using f = Start(), closer As New MessageCloser()
            f.ComboBox3.SelectedIndex = 2
            Calculate(f, "45", "40", "12")
            ' With level option 2 the tap is 8 and the second box reads 96. With a custom level of
            ' 100 no tap qualifies, so both read NA.
            Assert.Equal({"8", "96"}, {f.TextBox8.Text, f.TextBox7.Text})
            f.ComboBox3.SelectedIndex = 3
            f.TextBox9.Text = "100"
            f.Button2.PerformClick()
            Assert.Equal({"NA", "NA"}, {f.TextBox8.Text, f.TextBox7.Text})
            Assert.Equal(1, closer.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub DirectModeRoundsUpToWattsElseNA()
        Using f = Start(), closer As New MessageCloser()
            ' RadioButton8 gives watt values instead of taps: 5 and 60 for the same room that
            ' gives 8 and 96 in tap mode.
            f.RadioButton8.Checked = True
            f.ComboBox3.SelectedIndex = 2
            Calculate(f, "45", "40", "12")
            Assert.Equal({"5", "60"}, {f.TextBox8.Text, f.TextBox7.Text})
            f.ComboBox3.SelectedIndex = 3
            f.TextBox9.Text = "100"
            f.Button2.PerformClick()
            Assert.Equal({"NA", "NA"}, {f.TextBox8.Text, f.TextBox7.Text})
        End Using
    End Sub

    <Fact>
    Public Sub HeadroomMultipliesTotalPower()
        Using f = Start(), closer As New MessageCloser()
            f.ComboBox4.SelectedIndex = 0
            Calculate(f, "45", "40", "12")
            Assert.Equal("6", f.TextBox7.Text)
            f.ComboBox4.SelectedIndex = 2
            ' Changing ComboBox4 clears the results, so Button2 is clicked again. Headroom index 2
            ' gives 24, four times the 6 from index 0.
            f.Button2.PerformClick()
            Assert.Equal("24", f.TextBox7.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CustomLevelOutsideRangeIsResetTo80()
        Using f = Start(), closer As New MessageCloser()
            f.ComboBox3.SelectedIndex = 3
            ' Both a level above the range and one below it are replaced by 80, one message each,
            ' and the tap then reads 1.
            For Each level In {"130", "40"}
                f.TextBox9.Text = level
                Calculate(f, "45", "40", "12")
                Assert.Equal({"80", "1"}, {f.TextBox9.Text, f.TextBox8.Text})
            Next
            Assert.Equal(2, closer.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub SingleSpeakerHasNoSpacing()
        Using f = Start()
            ' A 10 by 10 room needs one speaker, so spacing shows NA instead of a number.
            Calculate(f, "10", "10", "12")
            Assert.Equal({"NA", "1"}, {f.TextBox6.Text, f.num_speakers.Text})
        End Using
    End Sub
End Class
