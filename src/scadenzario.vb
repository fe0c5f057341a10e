Imports System.Data.Odbc
Public Class scadenzario

#Region "SOLO APERTE"
    ''' <summary>
    ''' Switches to grouped mode "A" and reloads the grid, resetting the total label so that it
    ''' reads zero if no rows come back.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Label46.Text = "0,00"
        Label1.Text = "A"
        Button2_Click(sender, e)
    End Sub
#End Region

#Region "CARICA TUTTE"
    ''' <summary>
    ''' Fills DataGridView1 with the due-date rows of the customer whose code is in Label24, in the
    ''' mode held in Label1: "A" gives one row per CDS_PAR with NMP_SCAD summed, and "C" gives every
    ''' row. Label46 ends up holding the running total of the amounts read.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim sql As String
        ' The suffix is joined to "imp" to build the table name, giving "imp_scad_d".
        Dim tablerossa As String = "_scad_d"
        ' Clearing first makes each call replace the grid contents instead of appending to them.
        DataGridView1.Rows.Clear()
        ' Server, database, user and password come from configuration entries "10", "11", "13" and
        ' "14".
        Dim server_mysql As String = Configurazione.CONFIG("10")
        Dim database_mysql As String = Configurazione.CONFIG("11")
        Dim password_mysql As String
        Dim IDuser = Configurazione.CONFIG("13")
        password_mysql = Configurazione.CONFIG("14")
        Dim tot As Decimal = 0

        Dim connessione As OdbcConnection
        connessione = New OdbcConnection
        connessione.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server_mysql & ";Database=" & database_mysql & ";User=" & IDuser & ";Password=" & password_mysql & ";Option=3;"
        Dim partita
        Dim tipopag

        If Label1.Text = "A" Then
            ' Grouped query columns by index: 0 CKY_CNT, 1 DTT_SCAD, 2 CDS_PAR, 3 DTT_MOVC, 4
            ' IST_SCAD, 5 IST_STATO_PAG, 6 DTT_PAG, 7 tot_partita. The reads below rely on this
            ' order.
            sql = "SELECT CKY_CNT,DTT_SCAD,CDS_PAR,DTT_MOVC,IST_SCAD,IST_STATO_PAG,DTT_PAG,SUM(NMP_SCAD) AS tot_partita " & _
                   " FROM imp" & tablerossa & " WHERE CKY_CNT = ?" & _
                   " group by CDS_PAR order by CDS_PAR,CKY_CNT "
        End If


        If Label1.Text = "C" Then
            ' Unlike the grouped query, NMP_SCAD sits at index 3 here, which shifts DTT_MOVC to 4,
            ' IST_SCAD to 5, IST_STATO_PAG to 6 and DTT_PAG to 7.
            sql = "SELECT CKY_CNT,DTT_SCAD,CDS_PAR,NMP_SCAD,DTT_MOVC,IST_SCAD,IST_STATO_PAG,DTT_PAG FROM imp" & tablerossa & " WHERE CKY_CNT = ?" & " order by CDS_PAR,CKY_CNT "
        End If

        connessione.Open()
        Dim comando As OdbcCommand
        comando = New OdbcCommand(sql, connessione)
        ' ODBC binds "?" placeholders by position, so this single parameter fills the only "?"
        ' with the customer code whatever name it is given.
        comando.Parameters.AddWithValue("@CKY_CNT", Label24.Text)
        Dim reader As OdbcDataReader = comando.ExecuteReader
        Dim cliente
        Dim dtmovc
        Dim datescad
        Dim datapag
        Dim statopag
        Dim desctp


        While (reader.Read())
            If Label1.Text = "A" Then
                cliente = reader.GetString(0)
                datescad = reader.GetString(1)
                Dim TOTSCl
                TOTSCl = reader.GetString(7)
                Dim totsc As Decimal
                ' The dot in the text is swapped for a comma before the implicit conversion to
                ' Decimal. For example, "1234.50" becomes "1234,50", which a comma-decimal culture
                ' reads as 1234.50.
                totsc = Replace(TOTSCl, ".", ",")
                partita = reader.GetString(2)

                dtmovc = reader.GetDateTime(3)
                ' The date is turned into text here, and the loop below splits that text on "/".
                ' Characters before the first slash go to the day, those between the first and
                ' second slash go to the month, and everything after the second slash goes to the
                ' year. For example, "05/03/2024" later becomes "05-03-2024".
                dtmovc = Replace(dtmovc, "#", "")
                Dim lung_dtmovc = Len(dtmovc)
                Dim posdata As [String] = ""
                Dim ggmovc = ""
                Dim mmmovc = ""
                Dim aammovc = ""
                Dim count As String = 0
                Dim ddd As String
                For ll As Integer = 1 To lung_dtmovc
                    ddd = Mid(dtmovc, ll, 1)
                    If ddd = "/" Then
                        count = count + 1
                    Else
                        If count = 0 Then
                            ggmovc = ggmovc + ddd
                        End If
                        If count = 1 Then
                            mmmovc = mmmovc + ddd
                        End If
                        If count = 2 Then
                            aammovc = aammovc + ddd
                        End If
                    End If
                Next

                ' The payment date is read as a date, as DTT_MOVC above, and written as text starting
                ' "yyyy-MM-dd" for the Mid below; a NULL leaves it blank.
                Try
                    datapag = reader.GetDateTime(6).ToString("yyyy-MM-dd")
                Catch
                    datapag = ""
                End Try
                Try
                    ' GetString throws on a NULL column, so each Try falls back to an empty value
                    ' instead of stopping the load.
                    tipopag = reader.GetString(4)
                Catch
                    tipopag = ""
                End Try
                Try
                    statopag = reader.GetString(5)
                Catch
                    statopag = ""
                End Try

                ' Payment-type codes M, B, C, R and T map to descriptions. Any other code leaves
                ' the column blank.
                desctp = ""
                If tipopag = "M" Then
                    desctp = "Rimessa diretta"
                End If
                If tipopag = "B" Then
                    desctp = "Bonifico"
                End If
                If tipopag = "C" Then
                    desctp = "Contanti"
                End If
                If tipopag = "R" Then
                    desctp = "Ri.ba."
                End If
                If tipopag = "T" Then
                    desctp = "Tratta"
                End If
                ' Reorders "yyyy-MM-dd" text into day-month-year. For example, "2024-03-15"
                ' becomes "15-03-2024", and an empty value becomes "--".
                datapag = Mid(datapag, 9, 2) & "-" & Mid(datapag, 6, 2) & "-" & Mid(datapag, 1, 4)

                dtmovc = ggmovc & "-" & mmmovc & "-" & aammovc
                datescad = Mid(datescad, 9, 2) & "-" & Mid(datescad, 6, 2) & "-" & Mid(datescad, 1, 4)


                ' The rounded amount is added to the total for every row read, including rows that
                ' are not shown.
                tot = tot + CType(totsc.ToString("0.00"), Double)

                ' In grouped mode, a CDS_PAR whose amounts sum to zero is left out of the grid.
                ' Adding it to the total changes nothing.
                If TOTSCl = 0 Then

                Else
                    If Label1.Text = "A" Then
                        DataGridView1.Rows.Add(partita, dtmovc, desctp, statopag, datescad, datapag, totsc.ToString("0.00"))
                    End If
                End If
            End If

            If Label1.Text = "C" Then
                '  CKY_CNT,DTT_SCAD,CDS_PAR,NMP_SCAD,DTT_MOVC,IST_SCAD,IST_STATO_PAG,DTT_PAG
                cliente = reader.GetString(0)
                datescad = reader.GetString(1)
                Dim TOTSCl
                TOTSCl = reader.GetString(3)
                Dim totsc As Decimal
                totsc = Replace(TOTSCl, ".", ",")
                partita = reader.GetString(2)

                ' In this mode the movement date is read with GetValue, and it goes through the
                ' same slash-splitting as in grouped mode.
                dtmovc = reader.GetValue(4)
                dtmovc = Replace(dtmovc, "#", "")
                Dim lung_dtmovc = Len(dtmovc)
                Dim posdata As [String] = ""
                Dim ggmovc = ""
                Dim mmmovc = ""
                Dim aammovc = ""
                Dim count As String = 0
                Dim ddd As String
                For ll As Integer = 1 To lung_dtmovc
                    ddd = Mid(dtmovc, ll, 1)
                    If ddd = "/" Then
                        count = count + 1
                    Else
                        If count = 0 Then
                            ggmovc = ggmovc + ddd
                        End If
                        If count = 1 Then
                            mmmovc = mmmovc + ddd
                        End If
                        If count = 2 Then
                            aammovc = aammovc + ddd
                        End If
                    End If
                Next

                Try
                    ' In this mode the payment date is read as text and is expected to start with
                    ' "yyyy-MM-dd" for the reordering below.
                    datapag = reader.GetString(7)
                Catch
                    datapag = ""
                End Try
                Try
                    tipopag = reader.GetString(5)
                Catch
                    tipopag = ""
                End Try
                Try
                    statopag = reader.GetString(6)
                Catch
                    ' A NULL payment state shows here as a single space, whereas grouped mode
                    ' shows an empty string.
                    statopag = " "
                End Try

                desctp = ""
                If tipopag = "M" Then
                    desctp = "Rimessa diretta"
                End If
                If tipopag = "B" Then
                    desctp = "Bonifico"
                End If
                If tipopag = "C" Then
                    desctp = "Contanti"
                End If
                If tipopag = "R" Then
                    desctp = "Ri.ba."
                End If
                If tipopag = "T" Then
                    desctp = "Tratta"
                End If
                datapag = Mid(datapag, 9, 2) & "-" & Mid(datapag, 6, 2) & "-" & Mid(datapag, 1, 4)

                dtmovc = ggmovc & "-" & mmmovc & "-" & aammovc
                datescad = Mid(datescad, 9, 2) & "-" & Mid(datescad, 6, 2) & "-" & Mid(datescad, 1, 4)


                tot = tot + CType(totsc.ToString("0.00"), Double)

                If Label1.Text = "C" Then


                    ' Every row is added in this mode, including rows with a zero amount.
                    DataGridView1.Rows.Add(partita, dtmovc, desctp, statopag, datescad, datapag, totsc.ToString("0.00"))


                End If

            End If

            ' The label is refreshed after each row, so once the loop ends it shows the total of
            ' all rows read.
            Label46.Text = tot.ToString("0.00")
        End While
        connessione.Close()
        DataGridView1.Focus()
    End Sub
#End Region

#Region "COMPLETA"
    ''' <summary>
    ''' Switches to complete mode "C" and reloads, resetting the total label first.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Label46.Text = "0,00"
        Label1.Text = "C"
        Button2_Click(sender, e)
    End Sub
#End Region

    Private Sub scadenzario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first load uses whatever mode Label1 already holds when the form opens.
        Button2_Click(sender, e)
    End Sub


End Class
