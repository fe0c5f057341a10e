Public Class licenza

    ''' <summary>
    ''' Writes licenza.dll in the working folder with the three lines in the order login_Load reads
    ''' them: holder, activation code, then the partita IVA shown in the login footer. The code is
    ''' stored as typed; login_Load alone decides whether it is valid.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        IO.File.WriteAllLines("licenza.dll", New String() {TextBox1.Text, TextBox2.Text, TextBox3.Text})
        Me.Close()
    End Sub
End Class
