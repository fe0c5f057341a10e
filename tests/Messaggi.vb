''' <summary>
''' Answers the message boxes that the program shows while a test runs, as a person would, and
''' keeps their texts: a timer of the test's thread ticks inside the box's own modal loop.
''' </summary>
Public Class Messaggi
    Implements IDisposable

    Public ReadOnly Testi As New List(Of String)
    Public Risposta As DialogResult = DialogResult.Yes
    Private ReadOnly chiusi As New HashSet(Of Form)
    Private WithEvents Orologio As New Timer With {.Interval = 50}

    Public Sub New()
        Orologio.Start()
    End Sub

    Private Sub Orologio_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Orologio.Tick
        For Each f As Form In New ArrayList(Application.OpenForms)
            If f.GetType().Name = "MessageBoxForm" AndAlso chiusi.Add(f) Then
                Testi.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)))
                f.DialogResult = Risposta
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Orologio.Stop()
    End Sub
End Class
