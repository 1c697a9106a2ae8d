''' <summary>
''' Closes every open form but Form1, so a test goes on past a modal MessageBox. Shown counts them.
''' </summary>
Public Class MessageCloser
    Implements IDisposable
    Private WithEvents Ticker As New Timer With {.Interval = 50}
    Public Shown As Integer

    Public Sub New()
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not TypeOf f Is Form1 Then
                f.Close()
                Shown += 1
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class
