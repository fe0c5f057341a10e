' Fills the article panel of the order form from a MySQL database over ODBC, and manages the
' payment-term picker. The article handler reads the customer and article keys from form labels
' and then runs its queries one after another on a single connection: the customer's last order
' line, the stock and order quantities, the annual figures, a picture lookup and two discount
' tables. The discount box TextBox2 is shared state. It is cleared first, and each later source
' writes it only while it is still empty, so the earliest source that yields a value wins. Payment
' terms are loaded into ComboBox1 as "input-output;description" strings, and its selection handler
' splits that text back into labels.
Imports System.Data.Odbc

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls bound with WithEvents. Label26, Label30 and Label64 to Label67 receive the quantity
    ''' figures. Label87 and Label88 supply keys to the discount queries. TextBox7 shows the SQL
    ''' text of the latest query. GroupBox5 and Panel20 are toggled against each other.
    ''' </summary>
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label

#Region "articolo"

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click

        '-------------------AGGIORNAMENTO PRECEDENTE PREZZO ARTICOLO-----------------
        ' The article shown starts with no discount: the sources below fill it in, each only while
        ' the box is still empty.
        TextBox2.Text = ""
        ' Reassigned later to each discount table name. The same connection, command and reader
        ' variables are reused for every query in this handler.
        Dim TABELLA_ordini As String = "oc_corpo"

        Dim PRZ_PRECEDENTE = ""
        Dim SCONTO_PRECEDENTE = ""
        Dim DATA_PRECEDENTE

        ' Settings 10, 11, 13 and 14 give the connection values. Setting 25 selects the annual
        ' branch below, and any value other than "NO" or "SI" skips both branches, so their labels
        ' keep their previous text.
        Dim SERVER = Configurazione.CONFIG("10")
        Dim DATABASE = Configurazione.CONFIG("11")
        Dim USER = Configurazione.CONFIG("13")
        Dim PASSWORD = Configurazione.CONFIG("14")
        Dim accisa = Configurazione.CONFIG("25")


        Dim Conn2 As New OdbcConnection
        With Conn2

            ' Built by plain concatenation of the configured values, and opened once for all the
            ' queries that follow.
            .ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & SERVER & ";Database=" & DATABASE & ";User=" & USER & ";Password=" & PASSWORD & ";Option=3;"
        End With


        Dim cliente = Label34.Text
        Dim Art_chiave = Label3.Text

        ' ORDER BY ID DESC puts the newest order line for this customer and article first, and
        ' only that first row is read.
        Dim Sql2 As String = "SELECT * FROM " & TABELLA_ordini & " where cliente=? and prodotto =? ORDER BY ID DESC"
        Conn2.Open()
        Dim objcmd2 As New OdbcCommand(Sql2, Conn2)
        objcmd2.Parameters.AddWithValue("@cliente", cliente)
        objcmd2.Parameters.AddWithValue("@prodotto", Art_chiave)

        Dim objreader2 As OdbcDataReader = objcmd2.ExecuteReader()
        Try
            ' Columns are read by position: 1 is the date, 7 the price and 8 the discount. With no
            ' matching row, Read returns False, GetString throws, and the empty catch leaves all
            ' three at their defaults, which the test below treats as no previous price.
            objreader2.Read()
            DATA_PRECEDENTE = objreader2.GetString(1)
            PRZ_PRECEDENTE = objreader2.GetString(7)
            SCONTO_PRECEDENTE = objreader2.GetString(8)
        Catch ex As Exception
        End Try

        ' Both a key and a price are needed to show the previous price. The next If is its exact
        ' complement, so exactly one of the two runs.
        If Art_chiave <> "" And PRZ_PRECEDENTE <> "" Then
            Label33.Text = "Prezzo: " & PRZ_PRECEDENTE & " Sconto: " & SCONTO_PRECEDENTE & "% "
            ' Mid starts at character 10 and takes at most 19 characters, so only the stored text
            ' from position 10 onward appears in the caption.
            GroupBox6.Text = "Ultimo Prezzo del " & Mid(DATA_PRECEDENTE, 10, 19)
            TextBox6.Text = PRZ_PRECEDENTE
            TextBox2.Text = SCONTO_PRECEDENTE
        End If
        If Art_chiave = "" Or PRZ_PRECEDENTE = "" Then
            Label33.Text = "-"
            GroupBox6.Text = "Ultimo Prezzo "
        End If
        '-------------------AGGIORNAMENTO QUANTITA' ARTICOLO-PRODUZIONE-----------------
        Try
            ' "0**" survives only if something fails before the labels are rewritten, such as a
            ' non-numeric year setting or a failed query. A missing row ends in plain zeros
            ' instead, because the inner catches keep the "0" defaults.
            Label26.Text = "0**"
            Label30.Text = "0**"
            Label67.Text = 0
            Label66.Text = 0
            Label65.Text = 0
            Label64.Text = 0


            Dim PRZ_PRECEDENTE2 As String = ""
            Dim SCONTO_PRECEDENTE2 As String = ""
            Dim ANNO2 As String = Configurazione.CONFIG("1")
            Dim TABELLA2 As String = "imp_artp_qta"
            Dim TABELLA_ORDINI2 As String = "imp_artp_ordi"

            ' Setting 1 is subtracted from the current year. If the setting is 2 less than the
            ' current year, ANNO3 is 3. The value is concatenated into the SQL, not passed as a
            ' parameter.
            Dim ANNO3 As Double = System.DateTime.Now.Year - ANNO2 + 1

            Art_chiave = Label3.Text
            Dim sql As String = "SELECT * FROM " & TABELLA2 & " AS A left JOIN " & TABELLA_ORDINI2 & " as B on A.CKY_ART = B.cky_art where A.CKY_ART = ? and NGB_ANNO = " & ANNO3
            ' Each later query overwrites this box in turn, so it ends up showing the last SQL
            ' run.
            TextBox7.Text = sql
            Dim objcmd As New OdbcCommand(sql, Conn2)
            objcmd.Parameters.AddWithValue("@art", Art_chiave)
            Dim objreader As OdbcDataReader = objcmd.ExecuteReader()
            objreader.Read()
            Dim disp1_2 As String = 0
            Dim OF2_2 As String = 0
            Dim ordi1_2 As String = 0
            Dim pren1_2 As String = 0
            Dim disp1 As String
            Try
                ' Val turns each text column into a number and treats non-numeric text as 0. For
                ' example, 10 + 5 - 3 gives 12.
                disp1_2 = Val(objreader.GetString(5)) + Val(objreader.GetString(6)) - Val(objreader.GetString(7))
            Catch ex As Exception
            End Try
            Try
                ordi1_2 = objreader.GetString(12)
            Catch ex As Exception
            End Try
            Try
                OF2_2 = objreader.GetString(13)
            Catch ex As Exception
            End Try
            Try
                pren1_2 = objreader.GetString(14)
            Catch ex As Exception
            End Try
            ' Continuing the example with column 12 = 4, column 13 = 2 and column 14 = 1, the
            ' result is 12 + 4 - 2 - 1 = 13.
            disp1 = Val(disp1_2) + Val(ordi1_2) - Val(OF2_2) - Val(pren1_2)

            Label26.Text = disp1_2
            Label30.Text = disp1
            Label67.Text = disp1_2
            Label66.Text = ordi1_2
            ' Shows columns 13 and 14 summed, which is 3 in the example.
            Label65.Text = Val(OF2_2) + Val(pren1_2)
            Label64.Text = disp1
        Catch ex As Exception
        End Try

        '--------------------------------------ANNUALE-----------------------------------------------
        If accisa = "NO" Then
            ' Both annual branches run the same query on imp_artm_vid joined to imp_vidad, with no
            ' year filter. They differ only in variable types and in the extra captions the SI
            ' branch sets.
            Try

                ' The zeros stay only if the query itself fails. When a single column read fails,
                ' its label is set from the unassigned variable and shows empty text.
                Label18.Text = 0
                Label15.Text = 0
                Label19.Text = 0
                Label24.Text = 0


                Dim PRZ_PRECEDENTE2 As String = ""
                Dim SCONTO_PRECEDENTE2 As String = ""
                Dim ANNO2 As String = Configurazione.CONFIG("1")
                Dim TABELLA2 As String = "imp_artm_vid"
                Dim TABELLA_ORDINI2 As String = "imp_vidad"

                Dim ANNO3 As Double = System.DateTime.Now.Year - ANNO2 + 1

                Art_chiave = Label3.Text
                Dim sql As String = "SELECT * FROM " & TABELLA2 & " AS A left JOIN " & TABELLA_ORDINI2 & " as B on A.CKY_ART = B.cky_art where A.CKY_ART = ? "
                TextBox7.Text = sql

                Dim objcmd As New OdbcCommand(sql, Conn2)
                objcmd.Parameters.AddWithValue("@art", Art_chiave)
                Dim objreader As OdbcDataReader = objcmd.ExecuteReader()
                objreader.Read()
                Dim disp1_2 As String
                Dim OF2_2 As Object
                Dim ordi1_2 As String
                Dim pren1_2 As String
                Try
                    ' GetDouble results are stored in String or Object variables, so the number is
                    ' converted to text in the current culture's format.
                    SCONTO_PRECEDENTE2 = objreader.GetDouble(5)

                Catch ex As Exception

                End Try
                Try
                    OF2_2 = objreader.GetDouble(4)

                Catch ex As Exception

                End Try
                Try
                    ordi1_2 = objreader.GetDouble(6)

                Catch ex As Exception
                End Try
                Try
                    ' Both values are strings, so + joins them as text rather than adding them. If
                    ' either column is null, the read throws and pren1_2 stays unset.
                    pren1_2 = objreader.GetString(11) + objreader.GetString(12)

                Catch ex As Exception
                End Try
                Label24.Text = pren1_2
                Label18.Text = SCONTO_PRECEDENTE2
                Label15.Text = OF2_2
                Label19.Text = ordi1_2

            Catch ex As Exception
                ' Any failure in this branch only moves focus to TextBox1, and the labels keep
                ' whatever was set before the failure.
                TextBox1.Focus()
            End Try
        End If
        If accisa = "SI" Then
            Try

                Label18.Text = 0
                Label15.Text = 0
                Label19.Text = 0
                Label24.Text = 0


                Dim PRZ_PRECEDENTE2 As String = ""
                Dim SCONTO_PRECEDENTE2 As String = ""
                Dim ANNO2 As String = Configurazione.CONFIG("1")
                Dim TABELLA2 As String = "imp_artm_vid"
                Dim TABELLA_ORDINI2 As String = "imp_vidad"

                Dim ANNO3 As Double = System.DateTime.Now.Year - ANNO2 + 1

                Art_chiave = Label3.Text
                Dim sql As String = "SELECT * FROM " & TABELLA2 & " AS A left JOIN " & TABELLA_ORDINI2 & " as B on A.CKY_ART = B.cky_art where A.CKY_ART = ? "
                TextBox7.Text = sql

                Dim objcmd As New OdbcCommand(sql, Conn2)
                objcmd.Parameters.AddWithValue("@art", Art_chiave)
                Dim objreader As OdbcDataReader = objcmd.ExecuteReader()
                objreader.Read()
                Dim disp1_2 As String
                Dim OF2_2 As String
                Dim ordi1_2 As String
                Dim pren1_2 As String
                Try
                    disp1_2 = objreader.GetDouble(5)

                Catch ex As Exception

                End Try
                Try
                    OF2_2 = objreader.GetDouble(4)

                Catch ex As Exception

                End Try
                Try
                    ordi1_2 = objreader.GetDouble(6)

                Catch ex As Exception
                End Try
                Try
                    pren1_2 = objreader.GetString(11) + objreader.GetString(12)

                Catch ex As Exception
                End Try

                Label24.Text = pren1_2
                Label18.Text = disp1_2
                Label15.Text = OF2_2
                Label19.Text = ordi1_2
                ' Only the SI branch sets these three captions. The NO branch leaves them with
                ' whatever text they already had.
                Label14.Text = "Contr.:"
                Label16.Text = "Imp.di fabbr.:"
                Label17.Text = "Capacità:"

            Catch ex As Exception
                TextBox1.Focus()
            End Try
        End If
        '---------------------SCONTI E RIBASSI-----------------------
        Dim CODICE_C = Label9.Text
        Dim Art_chiave1 = Label3.Text
        ' A "/" would act as a directory separator in the file path, so article keys are looked up
        ' with "$" in its place.
        Art_chiave1 = Replace(Art_chiave1, "/", "$")
        PictureBox1.BackgroundImage = Nothing

        ' Pictures are searched in this order: the code from Label9, then the article key, then
        ' the alias from imp_alias. The paths are relative, so they resolve against the process's
        ' working directory.
        If My.Computer.FileSystem.FileExists("foto/" & CODICE_C & ".jpg") = True Then
            PictureBox1.BackgroundImage = Image.FromFile("foto/" & CODICE_C & ".jpg")
        ElseIf My.Computer.FileSystem.FileExists("foto/" & Art_chiave1 & ".jpg") = True Then
            PictureBox1.BackgroundImage = Image.FromFile("foto/" & Art_chiave1 & ".jpg")
        Else
            Dim Art_alias = Label3.Text

            Dim sql1 As String = "SELECT *  FROM imp_alias where CKY_ART =?"

            Dim objcmd1 As New OdbcCommand(sql1, Conn2)
            objcmd1.Parameters.AddWithValue("@art", Art_alias)
            Dim objreader1 As OdbcDataReader = objcmd1.ExecuteReader()
            Dim Art_alias1 As String
            ' An article with no alias row leaves the picture empty, and the discounts below still
            ' load.
            Try
                objreader1.Read()
                ' Column 2 of the first alias row holds the alternate name used for the file name.
                Art_alias1 = objreader1.GetString(2)
            Catch
            End Try
            If My.Computer.FileSystem.FileExists("foto/" & Art_alias1 & ".jpg") = True Then
                PictureBox1.BackgroundImage = Image.FromFile("foto/" & Art_alias1 & ".jpg")
            Else

            End If
        End If

        ' The customer-category discount matches FASCIA (Label87) against NKY_CAT_CF_SCO and
        ' CATEGORIA (Label89) against CKY_CATART.
        TABELLA_ordini = "imp_amag_sco_cli"
        Dim CATEGORIA = Label89.Text
        Dim FASCIA = Label87.Text
        Dim ART_SCO_CLI As String = ""

        Sql2 = "SELECT * FROM " & TABELLA_ordini & " where NKY_CAT_CF_SCO = ? and CKY_CATART=?"
        TextBox7.Text = Sql2

        objcmd2 = New OdbcCommand(Sql2, Conn2)
        objcmd2.Parameters.AddWithValue("@fascia", FASCIA)
        objcmd2.Parameters.AddWithValue("@categoria", CATEGORIA)

        objreader2 = objcmd2.ExecuteReader()
        objreader2.Read()
        Try
            ' Columns 4 to 12 form a chain. Each nonzero column rebuilds the string with every
            ' earlier column, so the last nonzero one sets its length and zeros before it are
            ' kept. For example, "10", "0", "3" then all zeros gives "10+ 0+ 3".
            If objreader2.GetString(4) <> "0" Then ART_SCO_CLI = objreader2.GetString(4)
            If objreader2.GetString(5) <> "0" Then ART_SCO_CLI = objreader2.GetString(4) & "+ " & objreader2.GetString(5)
            If objreader2.GetString(6) <> "0" Then ART_SCO_CLI = objreader2.GetString(4) & "+ " & objreader2.GetString(5) & "+ " & objreader2.GetString(6)
            If objreader2.GetString(7) <> "0" Then ART_SCO_CLI = objreader2.GetString(4) & "+ " & objreader2.GetString(5) & "+ " & objreader2.GetString(6) & "+ " & objreader2.GetString(7)
            If objreader2.GetString(8) <> "0" Then ART_SCO_CLI = objreader2.GetString(4) & "+ " & objreader2.GetString(5) & "+ " & objreader2.GetString(6) & "+ " & objreader2.GetString(7) & "+ " & objreader2.GetString(8)
            If objreader2.GetString(9) <> "0" Then ART_SCO_CLI = objreader2.GetString(4) & "+ " & objreader2.GetString(5) & "+ " & objreader2.GetString(6) & "+ " & objreader2.GetString(7) & "+ " & objreader2.GetString(8) & "+ " & objreader2.GetString(9)
            If objreader2.GetString(10) <> "0" Then ART_SCO_CLI = objreader2.GetString(4) & "+ " & objreader2.GetString(5) & "+ " & objreader2.GetString(6) & "+ " & objreader2.GetString(7) & "+ " & objreader2.GetString(8) & "+ " & objreader2.GetString(9) & "+ " & objreader2.GetString(10)
            If objreader2.GetString(11) <> "0" Then ART_SCO_CLI = objreader2.GetString(4) & "+ " & objreader2.GetString(5) & "+ " & objreader2.GetString(6) & "+ " & objreader2.GetString(7) & "+ " & objreader2.GetString(8) & "+ " & objreader2.GetString(9) & "+ " & objreader2.GetString(10) & "+ " & objreader2.GetString(11)
            If objreader2.GetString(12) <> "0" Then ART_SCO_CLI = objreader2.GetString(4) & "+ " & objreader2.GetString(5) & "+ " & objreader2.GetString(6) & "+ " & objreader2.GetString(7) & "+ " & objreader2.GetString(8) & "+ " & objreader2.GetString(9) & "+ " & objreader2.GetString(10) & "+ " & objreader2.GetString(11) & "+ " & objreader2.GetString(12)

        Catch ex As Exception
        End Try
        ' Used only when the previous order line gave no discount.
        If TextBox2.Text = "" Then
            TextBox2.Text = ART_SCO_CLI
        End If

        ' The article discount list is matched on the article key and the list number taken from
        ' Label88.
        TABELLA_ordini = "imp_artm_scolist"
        Dim CKY_ART1 = Label3.Text
        Dim CKY_SCO1 = Label88.Text
        Dim ART_SCO1 As String = ""

        Sql2 = "SELECT * FROM " & TABELLA_ordini & " where CKY_ART = ? and PRG_SCOLIST=?"
        TextBox7.Text = Sql2
        objcmd2 = New OdbcCommand(Sql2, Conn2)
        objcmd2.Parameters.AddWithValue("@art", CKY_ART1)
        objcmd2.Parameters.AddWithValue("@scolist", CKY_SCO1)
        objreader2 = objcmd2.ExecuteReader()
        objreader2.Read()
        Try
            ' A zero in column 4 means no list discount. Otherwise columns 4 to 8 are joined with
            ' "+" up to the first zero, which jumps to prova. For example, 10, 5, 0, 2 gives
            ' "10+5", and unlike the chain above, the 2 is never reached.
            If objreader2.GetDouble(4) = 0 Then
            Else
                ART_SCO1 = objreader2.GetDouble(4)
                If objreader2.GetDouble(5) = 0 Then GoTo prova

                ART_SCO1 = objreader2.GetDouble(4) & "+" & objreader2.GetDouble(5)
                If objreader2.GetDouble(6) = 0 Then GoTo prova
                ART_SCO1 = objreader2.GetDouble(4) & "+" & objreader2.GetDouble(5) & "+" & objreader2.GetDouble(6)
                If objreader2.GetDouble(7) = 0 Then GoTo prova
                ART_SCO1 = objreader2.GetDouble(4) & "+" & objreader2.GetDouble(5) & "+" & objreader2.GetDouble(6) & "+" & objreader2.GetDouble(7)
                If objreader2.GetDouble(8) = 0 Then GoTo prova
                ART_SCO1 = objreader2.GetDouble(4) & "+" & objreader2.GetDouble(5) & "+" & objreader2.GetDouble(6) & "+" & objreader2.GetDouble(7) & "+" & objreader2.GetDouble(8)

            End If
' Jump target inside the Try, so leaving here keeps the string built so far.
prova:
        Catch ex As Exception
        End Try
        ' Lowest priority: used only if both earlier sources left TextBox2 empty.
        If TextBox2.Text = "" Then
            TextBox2.Text = ART_SCO1
        End If
        Conn2.Close()
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Resets the filter caption and three counters to their start values, then runs Button1_Click
    ''' with the same sender and arguments.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        Label29.Text = "Filtro:"
        Label31.Text = "0"
        Label4.Text = "0"
        Label32.Text = "0"
        Button1_Click(sender, e)

    End Sub

#End Region

#Region "listini"


    ''' <summary>
    ''' Reloads the payment-term choices into ComboBox1 from the payment table. Any error is shown
    ''' in a message box with the exception text.
    ''' </summary>
    Private Sub Button13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

        Try
            Dim TABELLA_output As String = "tpagam_anapag"
            Dim PRG_PAG_INPUT = ""
            Dim PRG_PAG_OUTPUT = ""
            Dim DES_PAG_ABB As String

            Dim SERVER As String = Configurazione.CONFIG("10")
            Dim DATABASE As String = Configurazione.CONFIG("11")
            Dim USER As String = Configurazione.CONFIG("13")
            Dim PASSWORD As String = Configurazione.CONFIG("14")
            ' The prefix makes the query read IMP_tpagam_anapag.
            TABELLA_output = "IMP_" & TABELLA_output
            Dim Conn2 As New OdbcConnection
            With Conn2
                .ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & SERVER & ";Database=" & DATABASE & ";User=" & USER & ";Password=" & PASSWORD & ";Option=3;"
            End With


            Dim Sql As String = "SELECT * FROM " & TABELLA_output

            Conn2.Open()
            Dim objcmd As New OdbcCommand(Sql, Conn2)


            Dim objreader As OdbcDataReader = objcmd.ExecuteReader()

            ' Cleared first so repeated clicks don't add duplicate entries. If an error stops the
            ' loop, the list keeps the rows added before it.
            ComboBox1.Items.Clear()
            Do While objreader.Read()

                PRG_PAG_INPUT = objreader.GetString(2)
                PRG_PAG_OUTPUT = objreader.GetString(3)
                DES_PAG_ABB = objreader.GetString(10)

                ' The item text carries column 2, then "-", column 3, ";" and the column 10
                ' description, which the selection handler below parses back.
                ComboBox1.Items.Add(PRG_PAG_INPUT & "-" & PRG_PAG_OUTPUT & ";" & DES_PAG_ABB)

            Loop
            Conn2.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Splits the selected item text. For example, "3-5;ABC" puts "ABC" (everything after the first
    ''' ";") in Label112 and "3" (everything before the first "-") in Label70. Text without "-" sets
    ''' Label70 to "0".
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim C As Integer = InStr(ComboBox1.Text, "-")
        Dim L As Integer = Len(ComboBox1.Text)
        Dim C1 As Integer = InStr(ComboBox1.Text, ";")
        If C1 > 0 Then
            Label112.Text = Mid(ComboBox1.Text, C1 + 1, L - C1)
            ' Runs before Label70 is updated below, so TOTALI_CARRELLO sees the new Label112 but
            ' the previous selection's Label70.
            TOTALI_CARRELLO()
        End If
        If C > 0 Then
            Label70.Text = Mid(ComboBox1.Text, 1, C - 1)


        Else
            Label70.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Swaps which of GroupBox5 and Panel20 is shown, so after each click exactly one of the two is
    ''' visible.
    ''' </summary>
    Private Sub Button20_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If GroupBox5.Visible = False Then
            GroupBox5.Visible = True
            Panel20.Visible = False
        Else
            GroupBox5.Visible = False
            Panel20.Visible = True

        End If
    End Sub

#End Region


End Class
