Public Class Scratch
    Inherits Prova
    Sub Dump(f As SELL.Form1, g As DataGridView)
        For Each r As DataGridViewRow In g.Rows
            Dim s = ""
            For Each c As DataGridViewCell In r.Cells
                s &= "|" & CStr(c.Value)
            Next
            Console.WriteLine(s)
        Next
    End Sub
    Sub Lab(f As SELL.Form1)
        Console.WriteLine("L3=" & f.Label3.Text & " L2=" & f.Label2.Text & " TB6=" & f.TextBox6.Text & " TB2=" & f.TextBox2.Text & " L30=" & f.Label30.Text & " L26=" & f.Label26.Text & " L15=" & f.Label15.Text & " L18=" & f.Label18.Text & " L19=" & f.Label19.Text & " L33=" & f.Label33.Text & " L48=" & f.Label48.Text & " L89=" & f.Label89.Text & " TB17=" & f.TextBox17.Text & " TB16=" & f.TextBox16.Text & " L8=" & f.Label8.Text & " L51=" & f.Label51.Text & " L45=" & f.Label45.Text & " L4=" & f.Label4.Text)
    End Sub
    <Test>
    Public Sub Apri()
        Dim f As New SELL.Form1
        f.Label34.Text = "C00000001"
        f.Show()
        Application.DoEvents()
        Lab(f)
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells(0)
        Lab(f)
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells(0)
        Lab(f)
        f.TextBox1.Text = "2"
        Lab(f)
        Chiama(f, "Button3_Click")
        Lab(f)
        Dump(f, f.DataGridView2)
        f.Button7.PerformClick()
        Console.WriteLine("tot L41=" & f.Label41.Text & " L36=" & f.Label36.Text & " L46=" & f.Label46.Text & " TB4=" & f.TextBox4.Text & " P3vis=" & f.Panel3.Visible)
        Dump(f, f.DataGridView2)
        Console.WriteLine("combo: " & String.Join(",", f.ComboBox1.Items.Cast(Of Object).Select(Function(x) x.ToString)))
        f.ComboBox1.SelectedIndex = 0
        f.TextBox9.Text = "5"
        Console.WriteLine("tot L41=" & f.Label41.Text & " L36=" & f.Label36.Text & " L46=" & f.Label46.Text & " TB4=" & f.TextBox4.Text & " L70=" & f.Label70.Text & " L112=" & f.Label112.Text)
        f.Button12.PerformClick()
        Console.WriteLine(String.Join(" || ", Banco.Righe("select * from oc_testata").Select(Function(r) String.Join("|", r))))
        Console.WriteLine(String.Join(" || ", Banco.Righe("select * from oc_corpo").Select(Function(r) String.Join("|", r))))
        Console.WriteLine(String.Join(" || ", Banco.Righe("select * from carrello").Select(Function(r) String.Join("|", r))))
        Console.WriteLine("msgs: " & String.Join(" / ", Messaggi.Testi) & " visible=" & f.Visible)
    End Sub
End Class
