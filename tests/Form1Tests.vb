Public Class Form1Tests
    Private Shared Function Start() As Form1
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    Private Shared Sub Calculate(ByVal f As Form1, ByVal len As String, ByVal wid As String, ByVal height As String)
        f.length.Text = len
        f.room_width.Text = wid
        f.speaker_height.Text = height
        f.Button2.PerformClick()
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
End Class
