''' <summary>
''' Every test starts from the data of Banco.Prepara, answers the message boxes with Messaggi and
''' ends with the forms it opened disposed.
''' </summary>
<Apartment(Threading.ApartmentState.STA)>
Public MustInherit Class Prova
    Protected Messaggi As Messaggi

    <SetUp>
    Public Sub Inizio()
        Environment.CurrentDirectory = TestContext.CurrentContext.TestDirectory
        Prepara()
        Messaggi = New Messaggi()
    End Sub

    <TearDown>
    Public Sub Fine()
        Messaggi.Dispose()
        For Each f As Form In New ArrayList(Application.OpenForms)
            f.Dispose()
        Next
    End Sub
End Class
