Imports System.Data.Odbc
Imports System.Reflection

''' <summary>
''' What the tests share: the database of this machine (the Config row's localhost, IMP_RP,
''' root/root), the data each test starts from, and the handlers that the program calls directly.
''' </summary>
Public Module Banco
    Public Const Connessione As String = "Driver={MySQL ODBC 3.51 Driver};Server=localhost;Database=IMP_RP;User=root;Password=root;Option=3;"

    Public Function Comando(ByVal conn As OdbcConnection, ByVal testo As String, ByVal valori() As Object) As OdbcCommand
        Dim cmd As New OdbcCommand(testo, conn)
        For Each v In valori
            cmd.Parameters.AddWithValue("?", v)
        Next
        Return cmd
    End Function

    Public Sub Sql(ByVal testo As String, ByVal ParamArray valori() As Object)
        Using conn As New OdbcConnection(Connessione)
            conn.Open()
            Comando(conn, testo, valori).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The rows of a query, each value as text ("" for NULL).</summary>
    Public Function Righe(ByVal testo As String, ByVal ParamArray valori() As Object) As List(Of String())
        Dim elenco As New List(Of String())
        Using conn As New OdbcConnection(Connessione)
            conn.Open()
            Using r = Comando(conn, testo, valori).ExecuteReader()
                While r.Read()
                    Dim riga(r.FieldCount - 1) As String
                    For i = 0 To r.FieldCount - 1
                        riga(i) = r.GetValue(i).ToString()
                    Next
                    elenco.Add(riga)
                End While
            End Using
        End Using
        Return elenco
    End Function

    Public Function Valore(ByVal testo As String, ByVal ParamArray valori() As Object) As String
        Dim elenco = Righe(testo, valori)
        Return If(elenco.Count = 0, Nothing, elenco(0)(0))
    End Function

    ''' <summary>The connections that the server has open now.</summary>
    Public Function Connessioni() As Integer
        Return CInt(Valore("SELECT COUNT(*) FROM information_schema.PROCESSLIST"))
    End Function

    ''' <summary>
    ''' The connections a test starts from: a connection left open is closed when the collector
    ''' finalizes it, so the ones already let go are collected first.
    ''' </summary>
    Public Function ConnessioniDiPartenza() As Integer
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Return Connessioni()
    End Function

    ''' <summary>The year count of the current year, as the catalogue reads NGB_ANNO.</summary>
    Public Function Anno() As Integer
        Return DateTime.Now.Year - CInt(Valore("SELECT `1_anno_gestione` FROM config")) + 1
    End Function

    ''' <summary>
    ''' Applies db/IMP_RP.sql, the schema that the build ships, then empties the tables and puts in
    ''' the Config row of the schema and the data the tests start from.
    ''' </summary>
    Public Sub Prepara()
        Using conn As New OdbcConnection(Connessione.Replace("Database=IMP_RP;", ""))
            conn.Open()
            Comando(conn, "CREATE DATABASE IF NOT EXISTS IMP_RP", New Object() {}).ExecuteNonQuery()
        End Using
        Sql("DELETE FROM config")
        For Each istruzione In IO.File.ReadAllText("db/IMP_RP.sql").Split(New String() {";" & vbLf}, StringSplitOptions.RemoveEmptyEntries)
            If istruzione.Trim <> "" Then Sql(istruzione)
        Next
        For Each tabella In {"imp_rudt", "imp_anamer", "imp_arti", "imp_arti_listini", "imp_artp_qta", "imp_artp_ordi", "imp_artm_note", "imp_artm", "imp_alias", "imp_artm_vid", "imp_vidad", "imp_amag_sco_cli", "imp_artm_scolist", "imp_tpagam_anapag", "imp_pico", "contatti", "carrello", "oc_testata", "oc_corpo", "imp_scad_d"}
            Sql("DELETE FROM " & tabella)
        Next
        Sql("INSERT INTO imp_rudt (CDS_NOME, CDS_COGNOME, CSG_CODALT, CDS_NOME_RICER, IFL_FATTURAPA) VALUES ('Mario', 'Rossi', 'mrossi', 'segreta', 0)")
        Sql("INSERT INTO imp_anamer (CKY_MERC, CKY_MERC_PADRE, CDS_MERC) VALUES ('01', '', 'BEVANDE'), ('0101', '01', 'ACQUE'), ('0102', '01', 'VINI'), ('02', '', 'ALIMENTARI'), ('0201', '02', 'PASTA')")
        Sql("INSERT INTO imp_arti (CKY_ART, CDS_ART, CDS_AGGIUN_ART, CSG_ART_ALT, CSG_UNIMIS_PRI, NPZ_ART_CONF, CKY_MERC, NGB_IVA, NMP_UCA, NMP_COSTD, NGB_CAT_ART_SCO, CSG_IVA) VALUES " &
            "('A001', 'ACQUA NATURALE', ' 1L', 'ALT001', 'PZ', 6, '0101', 22, 0.3, 0.35, 'C1', ''), " &
            "('A002', 'VINO ROSSO', ' 75CL', 'ALT002', 'PZ', 6, '0102', 22, 3, 3.2, 'C2', ''), " &
            "('A003', 'SPAGHETTI', ' 500G', 'ALT003', 'PZ', 24, '0201', 4, 0.8, 0.9, 'C1', '')")
        Sql("INSERT INTO imp_arti_listini (CKY_ART, PRG_LISTINI, NPZ_LIS) VALUES ('A001', 1, 10), ('A002', 1, 5), ('A003', 1, 2), ('A001', 2, 12), ('A002', 2, 6), ('A003', 2, 3)")
        Sql("INSERT INTO imp_artp_qta (CKY_ART, NGB_ANNO, NMP_INV, NMP_CAR, NMP_SCAR) VALUES ('A001', ?, 100, 20, 30), ('A002', ?, 0, 0, 0), ('A003', ?, 10, 0, 0)", Anno(), Anno(), Anno())
        Sql("INSERT INTO imp_artp_ordi (CKY_ART, NQT_ORD_FOR, NQT_ORD_CLI, NQT_SOSP_CLI) VALUES ('A001', 10, 5, 2)")
        Sql("INSERT INTO imp_artm_vid (CKY_ART, NQT_CARTONE, NQT_MEZZO_CARTONE, NQT_PALLET) VALUES ('A001', 6, 3, 480)")
        Sql("INSERT INTO imp_amag_sco_cli (NKY_CAT_CF_SCO, CKY_CATART, NPC_SCO_1, NPC_SCO_2) VALUES ('3', 'C1', 10, 5)")
        Sql("INSERT INTO imp_artm_scolist (CKY_ART, PRG_SCOLIST, NPC_SCO_1, NPC_SCO_2) VALUES ('A002', 1, 3, 2)")
        Sql("INSERT INTO imp_tpagam_anapag (PRG_PAG_INPUT, PRG_PAG_OUTPUT, CDS_PAG, CDS_PAG_ABB) VALUES ('RB', '60', 'RICEVUTA BANCARIA 60 GG', '2')")
        Sql("INSERT INTO imp_pico (ID, CKY_CNT, CDS_DESCTO, NGB_LIS, NGB_CAT_CF_SCO) VALUES ('1', 'C00000001', 'BAR ROSSI', 1, 3)")
        Sql("INSERT INTO contatti (id, listino, codfisc, ragsoc) VALUES (7, '2', '', 'NEGOZIO VERDI')")
    End Sub

    ''' <summary>Waits up to 30 seconds, the message loop running, for what a script that the program starts does.</summary>
    Public Function Attendi(ByVal condizione As Func(Of Boolean)) As Boolean
        Dim limite = DateTime.Now.AddSeconds(30)
        While DateTime.Now < limite
            Try
                If condizione() Then Return True
            Catch
            End Try
            Application.DoEvents()
            Threading.Thread.Sleep(200)
        End While
        Return False
    End Function

    ''' <summary>Form1 opened for a customer, as clienti opens it.</summary>
    Public Function Ordine(Optional ByVal cliente As String = "C00000001") As SELL.Form1
        Dim f As New SELL.Form1
        f.Label34.Text = cliente
        f.Show()
        Return f
    End Function

    Public Function Codici(ByVal griglia As DataGridView, Optional ByVal colonna As Integer = 0) As List(Of String)
        Return griglia.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(colonna).Value)).ToList()
    End Function

    Public Sub Vai(ByVal f As SELL.Form1, ByVal articolo As String)
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(Codici(f.DataGridView1).IndexOf(articolo)).Cells(0)
    End Sub

    ''' <summary>Enters the article's row from another one, so that its RowEnter runs even when the row is current.</summary>
    Public Sub Scegli(ByVal f As SELL.Form1, ByVal articolo As String)
        Vai(f, If(articolo = "A001", "A003", "A001"))
        Vai(f, articolo)
    End Sub

    ''' <summary>Adds an article to the cart as F12 in the discount box does.</summary>
    Public Sub Aggiungi(ByVal f As SELL.Form1, ByVal articolo As String, ByVal quantita As String, ByVal sconto As String)
        Scegli(f, articolo)
        f.TextBox1.Text = quantita
        f.TextBox2.Text = sconto
        Tasto(f, "TextBox2_KeyDown", Keys.F12)
    End Sub

    ''' <summary>Calls a key handler of a form as a key press in its control does.</summary>
    Public Sub Tasto(ByVal oggetto As Object, ByVal gestore As String, ByVal tasto As Keys)
        oggetto.GetType().GetMethod(gestore, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oggetto, New Object() {oggetto, New KeyEventArgs(tasto)})
    End Sub

    ''' <summary>Calls a handler of a form that the program calls directly rather than by a click.</summary>
    Public Sub Chiama(ByVal oggetto As Object, ByVal nome As String)
        oggetto.GetType().GetMethod(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(oggetto, New Object() {oggetto, EventArgs.Empty})
    End Sub
End Module
