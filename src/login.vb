' Login form that gates the program on a license check, then signs users in against a MySQL table
' through ODBC. On load it reads the license file and derives a code from the C: volume serial and
' the holder's name. When that code equals the stored activation code, it enables the login,
' configuration and sync buttons; otherwise it offers the license form. A successful login opens
' the loader form with the agent's name and hides this form. Other buttons open Configurazione
' with fixed credentials and apply schema upgrades using that form's connection settings, while a
' ping on load and on each timer tick keeps the connection label current.
Imports System.Runtime.InteropServices
Imports System.Text
Imports Ionic.Zip
Imports System.IO
Imports System.Diagnostics
Imports System.Data.Odbc

Public Class login
    ''' <summary>
    ''' Win32 volume query; the serial comes back through a ByRef Integer, so it is signed.
    ''' </summary>
    <DllImport("kernel32.dll")> _
    Private Shared Function GetVolumeInformation(ByVal PathName As String, ByVal VolumeNameBuffer As StringBuilder, ByVal VolumeNameSize As Integer, ByRef VolumeSerialNumber As Integer, ByRef MaximumComponentLength As Integer, ByRef FileSystemFlags As Integer, ByVal FileSystemNameBuffer As StringBuilder, ByVal FileSystemNameSize As Integer) As Long
    End Function

    ''' <summary>
    ''' Returns the serial of the given drive as decimal text, for the license check in login_Load.
    ''' </summary>
    Friend Function GetVolumeSerial(ByVal strDriveLetter As String) As String
        Dim SerialNum As Integer = Nothing
        Dim MaxComponentLen As Integer = Nothing
        Dim VolumeFlags As Integer = Nothing
        Dim VolumeNameBuffer As New StringBuilder(256)
        Dim FileSystemNameBuffer As New StringBuilder(256)

        ' Turns a bare letter such as "c" into the root path "c:\" that the API expects.
        strDriveLetter &= ":\"

        ' The API result is not checked: if the call fails, SerialNum keeps its initial 0 and the
        ' method returns "0".
        Call GetVolumeInformation(strDriveLetter, VolumeNameBuffer, VolumeNameBuffer.Capacity, SerialNum, MaxComponentLen, VolumeFlags, FileSystemNameBuffer, FileSystemNameBuffer.Capacity)
        ' Serials with the high bit set come out negative, for example "-1582368731", which
        ' matters to the substring taken in login_Load.
        Return Convert.ToString(SerialNum)
    End Function

    ''' <summary>
    ''' Signs in: both fields must be filled, then a matching row in the users table opens the
    ''' loader form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Dim cn As Integer
        Dim Agente As String
        Dim Cognome As String
        Dim DbName, DbSource, sSql, Utente, schema, conn_string, Password As String
        Dim MyConnection As OdbcConnection
        Dim EsisteAzi As String
        Dim EsisteAge As String = Nothing
        Dim EsisteTer As String = Nothing

        ' cn counts filled fields, and both checks run before the exit so an empty user and an
        ' empty password are both flagged at once.
        cn = 0

        If TextBox1.Text = "" Then
            ErrorProvider1.SetError(TextBox1, "Utente Obbligatorio")
        Else
            cn = cn + 1

        End If
        If TextBox2.Text = "" Then
            ErrorProvider1.SetError(TextBox2, "Password Obbiglatoria")
        Else
            cn = cn + 1

        End If
        Try
            ' This exit sits inside the Try but throws nothing; it just ends the click when a
            ' field was empty.
            If cn < 2 Then Exit Sub

            Utente = TextBox1.Text.Trim
            Password = TextBox2.Text.Trim
            DbName = "IMP_RUDT"
            schema = "IMP_RP"
            DbSource = "localhost"
            MyConnection = New OdbcConnection

            ' Login always uses schema IMP_RP on localhost, whatever values the upgrade routine
            ' reads from Configurazione, with the user and password of the settings file.
            MyConnection.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & DbSource & ";Database=" & schema & ";User=" & System.Configuration.ConfigurationManager.AppSettings("utente_db") & ";Password=" & System.Configuration.ConfigurationManager.AppSettings("pw_db") & ";Option=3;"
            ' DbName is used as the table name here. The ? placeholders are positional under ODBC,
            ' so the two AddWithValue calls below must stay in user-then-password order; their
            ' names are not used for binding.
            sSql = "SELECT *  FROM " & DbName & " where CSG_CODALT = ? and CDS_NOME_RICER = ?"
            MyConnection.Open()
            Dim DataRead1 As OdbcDataReader
            Dim MyCommand1 As OdbcCommand
            MyCommand1 = New OdbcCommand(sSql, MyConnection)
            MyCommand1.Parameters.AddWithValue("CSG_CODALT", Utente)
            MyCommand1.Parameters.AddWithValue("CDS_NOME_RICER", Password)
            DataRead1 = MyCommand1.ExecuteReader()
            ' Columns 1 and 2 are the second and third columns of the row. If several rows match,
            ' the last one read wins.
            While DataRead1.Read
                Agente = DataRead1.GetString(1)
                Cognome = DataRead1.GetString(2)

            End While
            MyConnection.Close()

            ' Cognome stays Nothing when no row matched, and Nothing compares equal to "" in VB,
            ' so a failed lookup lands here.
            If Cognome = "" Then
                MsgBox("nx050001 - Attenzione Credenziali non corrette, ripertere l'immissione", MsgBoxStyle.Critical)
                Exit Sub
            Else
                ' The agent's name and surname are shown on the loader form; this form is hidden,
                ' not closed, so it stays alive behind it.
                Dim SELL As New loader
                SELL.AGENTE.Text = Agente + " " + Cognome
                SELL.Show()
                Me.Visible = False

            End If


        Catch ex As Exception
            ' Every exception in the Try ends here, whether the open failed or a NULL in column 1
            ' or 2 made GetString throw, so this one message covers them all.
            MsgBox("database non trovato")
        End Try

    End Sub
    ''' <summary>
    ''' Enter moves focus from the user box to the password box.
    ''' </summary>
    Private Sub login_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            If (e.KeyCode = Keys.Enter) Then
                TextBox2.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' End stops the process at once, without running the other forms' closing events.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button11.Click
        End
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs)
        TextBox1.Text = "utenet"
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Runs the connection check, then validates the license file. Only a matching activation code
    ''' enables Button1, Button2 and Button3 here.
    ''' </summary>
    Private Sub login_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim TestoLetto As String
        Dim MyStreamReader As StreamReader = Nothing
        Dim FileStringa As String = Nothing
        Dim myFileName As String
        Dim A1, A2, A3 As Object
        ' The ping runs first, so the connection label is set before any license message box
        ' blocks the form.
        Button6_Click(sender, e)     'Invio Ping

        myFileName = "licenza.dll"
        ' The relative name resolves against the current working directory, not necessarily the
        ' executable's folder.
        If System.IO.File.Exists(myFileName) = False Then
            MsgBox("File di Licenza non trovato", vbCritical)
            Button4.Visible = True
        Else

            Try
                Dim Seriale As String
                Dim Intestatario As String
                Dim Cf As String
                ' The file is read as three lines in order: holder, activation code, then fiscal
                ' code.
                MyStreamReader = New StreamReader(myFileName)
                FileStringa = MyStreamReader.ReadLine
                Intestatario = FileStringa
                TextBox4.Text = Intestatario
                FileStringa = MyStreamReader.ReadLine
                Seriale = FileStringa

                FileStringa = MyStreamReader.ReadLine
                Cf = FileStringa

                Label9.Text = "Licenza Intestata: " & Intestatario & " - " & Cf

                TextBox3.Text = Seriale
                MyStreamReader.Close()

                ' Drive C is the volume the code is tied to, so the same license fails on another
                ' machine's C: serial.
                TextBox5.Text = GetVolumeSerial("c")
                Dim lunghezza As Integer = Len(TextBox5.Text)
                ' Drops the first character, which is the minus sign for a negative serial:
                ' "-123456789" gives "123456789". For a positive serial, its first digit is lost
                ' instead. A failed query gives "0", which leaves an empty string.
                Label7.Text = Mid(TextBox5.Text, 2, lunghezza - 1)
                ' Each term mixes one slice of the serial digits with the same slice of the holder
                ' name: characters 1–4, 5–8 and 9–11. Val reads only leading digits, so a slice
                ' that starts with a letter counts as 0. With serial digits "123456789" and such a
                ' name: A1 = 1234*7 = 8638, A2 = 5678*12 = 68136, A3 = 9*18 = 162.
                A1 = Val(Mid(Label7.Text, 1, 4)) * 7 + Val(Mid(TextBox4.Text, 1, 4)) * 5 * 2 / 3
                A2 = Val(Mid(Label7.Text, 5, 4)) * 12 + Val(Mid(TextBox4.Text, 5, 4)) * 4 * 6 / 3
                A3 = Val(Mid(Label7.Text, 9, 3)) * 18 + Val(Mid(TextBox4.Text, 9, 3)) * 21 * 3 / 8

                ' The parts are joined in the order A1, A3, A2. With the numbers above that gives
                ' "21BE" & "A2" & "10A28" = "21BEA210A28".
                Label8.Text = Hex(A1) + Hex(A3) + Hex(A2)

                ' The comparison is a plain string comparison with the second line of the file. A
                ' mismatch only shows the license button; the login buttons are not enabled.
                If Label8.Text <> TextBox3.Text Then
                    MsgBox("Attivazione Non effettuata o Codice attivazione non Valida!!!", vbCritical)
                    Button4.Visible = True


                Else
                    ' Reached only when the codes match; this is the only place in the form that
                    ' enables these buttons.
                    Button3.Enabled = True
                    Button2.Enabled = True
                    Button1.Enabled = True

                End If

            Catch ex As Exception

            End Try


        End If

    End Sub

    ''' <summary>
    ''' Opens a new sync form on each click; this form stays open.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        Dim SELL As New sync

        SELL.Show()


    End Sub
    ''' <summary>
    ''' Opens the license form. Button4 is made visible when the license file is missing or its code
    ''' does not match.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        Dim SELL As New licenza
        SELL.Show()
    End Sub

    ''' <summary>
    ''' Opens Configurazione only for one fixed user name and password, checked after trimming. This
    ''' path does not use the database.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Dim cn As Integer
        Dim Utente, Password As String
        Dim Agente, Cognome As String


        cn = 0

        If TextBox1.Text = "" Then
            ErrorProvider1.SetError(TextBox1, "Utente Obbligatorio")
        Else
            cn = cn + 1

        End If
        If TextBox2.Text = "" Then
            ErrorProvider1.SetError(TextBox2, "Password Obbiglatoria")
        Else
            cn = cn + 1

        End If

        If cn < 2 Then Exit Sub

        Utente = TextBox1.Text.Trim
        Password = TextBox2.Text.Trim

        ' Or rejects the pair if either value differs.
        If Utente <> "sell" Or Password <> "<CONFIG_PASSWORD>" Then
            MsgBox("Credenziali Errate", vbCritical)
        Else
            Dim Config As New Configurazione
            Config.Show()
        End If
    End Sub

    Private Sub Panel2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim Msg1, Msg2, Msg3, Msg4, Msg5, Msg6, FTP, FileFtp, file, LocalPath, appo(), Decompress, FTPName, FTPPass As String

        Dim sWatch1 As New Stopwatch
        sWatch1.Start()
        Dim cn As Integer
        cn = 0
        If TextBox1.Text = "" Then
            ErrorProvider1.SetError(TextBox1, "Utente Obbligatorio")
        Else
            cn = cn + 1

        End If

        If TextBox2.Text = "" Then
            ErrorProvider1.SetError(TextBox2, "Password Obbiglatoria")
        Else
            cn = cn + 1

        End If

        If cn < 2 Then Exit Sub

        Label3.Visible = True
        Label3.Text = "Attendere Prego......."
        ' DoEvents lets the label repaint before Sleep blocks the UI thread. The same pattern
        ' repeats for each status change.
        Application.DoEvents()
        Me.Show()
        System.Threading.Thread.Sleep(500)
        Try
            Label3.Text = "Collegamento con Server in corso..."
            Application.DoEvents()
            System.Threading.Thread.Sleep(500)
            Try
                Label3.Text = "Collegamento Ftp in corso..."
                Application.DoEvents()
                System.Threading.Thread.Sleep(500)
                Dim credential As New System.Net.NetworkCredential(FTPName, FTPPass)

                Dim StartPath As String = "ftp://" & FTP & "/update.rar"
                ' The FTP URL, user and password come from FTP, FTPName and FTPPass in this
                ' method.
                Dim request As System.Net.FtpWebRequest = System.Net.FtpWebRequest.Create(New Uri(StartPath))
                request.Credentials = credential
                request.Method = System.Net.WebRequestMethods.Ftp.DownloadFile
                Dim response As System.Net.FtpWebResponse = DirectCast(request.GetResponse(), System.Net.FtpWebResponse)
                Dim buf(4095) As Byte
                Dim stream As IO.Stream = response.GetResponseStream
                ' FileMode.Create truncates any earlier update.rar, so a partial old download is
                ' overwritten.
                Dim LFS As New IO.FileStream("C:\vlqui\update\update.rar", IO.FileMode.Create)
                Dim count As Integer
                Dim i As Integer
                ' Copies the response in 4096-byte chunks. i cycles 1 to 5, changing the status
                ' text once per chunk, and goes back to 0 after the fifth.
                Do
                    i = i + 1
                    Application.DoEvents()
                    If i = 1 Then Label3.Text = "Downloads Update in corso "
                    If i = 2 Then Label3.Text = "Attendere ancora qualche minuto "
                    If i = 3 Then Label3.Text = "live update videolistino "
                    If i = 4 Then Label3.Text = "attendere prego........."
                    If i = 5 Then Label3.Text = "Ci siamo quasi ........."

                    ' Read returns 0 only at end of stream, which ends the loop. The last Write of
                    ' 0 bytes writes nothing.
                    count = stream.Read(buf, 0, buf.Length)
                    LFS.Write(buf, 0, count)
                    If i = 5 Then
                        i = 0
                    End If
                Loop While count <> 0

                ' The file is flushed and closed before UnRAR runs, so the batch file sees the
                ' complete archive.
                stream.Close()
                LFS.Flush()
                LFS.Close()
                response.Close()

                Application.DoEvents()
                Label3.Text = "Aggiornamento completato "
                Application.DoEvents()

                FileCopy("c:\vlqui\prog\UnRAR.exe", "c:\vlqui\update\UnRAR.exe")
                Try
                    ' Shell with Wait False returns at once, so the 5-second sleep is all that
                    ' separates extraction from running the extracted update.bat. The End after
                    ' these calls exits while those processes keep running.
                    Shell("C:\vlqui\update\estrai.bat", vbNormalFocus, False)
                    Threading.Thread.Sleep(5000)
                    Shell("C:\vlqui\update\update\update.bat", vbNormalFocus, False)
                Catch
                    MsgBox("Errore Shell")

                End Try
                End
            Catch
                MsgBox("Errore")
            End Try

        Catch
            MsgBox("Errore ")

        End Try

        Exit Sub

    End Sub


    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub


    ''' <summary>
    ''' Applies schema upgrades in a fixed order. Each step has its own Try, so a step that fails,
    ''' typically because it was already applied, does not stop the later ones; its connection is
    ''' closed. Errors are discarded except in the first step, which drops and recreates imp_pico and
    ''' so fails only when the database cannot be reached, and then stops the upgrade, and in the
    ''' last step.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        ' Each step declares its own connection, command and reader, so a failure in one step
        ' leaves none of its objects to the next.
        Dim server, con, user, passw As String
        Dim MyConnection As OdbcConnection
        Dim MyCommand As OdbcCommand
        Dim MyDataReader As OdbcDataReader
        Dim Esistetab_Imp_pico As Object
        Dim SQL As String
        Dim aggiornamento As System.Exception

        Dim SQL1 As Object
        Dim aggiornamenton1 As System.Exception
        Dim MyCommand1 As OdbcCommand
        Dim MyConnection1 As OdbcConnection
        Dim MyDataReader1 As OdbcDataReader
        Dim server1, con1, user1, passw1 As String

        Dim SQL2 As Object
        Dim aggiornamenton3 As System.Exception
        Dim MyCommand3 As OdbcCommand
        Dim MyConnection3 As OdbcConnection
        Dim MyDataReader3 As OdbcDataReader
        Dim server3, con3, user3, passw3 As String


        Dim SQL4 As Object
        Dim aggiornamenton4 As System.Exception
        Dim MyCommand4 As OdbcCommand
        Dim MyConnection4 As OdbcConnection
        Dim MyDataReader4 As OdbcDataReader
        Dim server4, con4, user4, passw4 As String


        Dim SQL5 As Object
        Dim SQL6, SQL7 As String
        Dim aggiornamenton5 As System.Exception
        Dim MyCommand5 As OdbcCommand
        Dim MyConnection5 As OdbcConnection
        Dim MyDataReader5 As OdbcDataReader
        Dim server5, con5, user5, passw5 As String


        Dim aggiornamenton6 As System.Exception
        Dim MyCommand6 As OdbcCommand
        Dim MyConnection6 As OdbcConnection
        Dim MyDataReader6 As OdbcDataReader
        Dim server6, con6, user6, passw6 As String

        Dim aggiornamenton7 As System.Exception
        Dim MyCommand7 As OdbcCommand
        Dim MyConnection7 As OdbcConnection
        Dim MyDataReader7 As OdbcDataReader
        Dim server7, con7, user7, passw7 As String


        'CREAZIONE TABELLA PICO SX
        Try

            ' CONFIG keys "10", "11", "13" and "14" fill the server, database, user and password
            ' of the connection string. Every step reads them again, so each step connects the
            ' same way.
            server = My.Forms.Configurazione.CONFIG("10")
            con = My.Forms.Configurazione.CONFIG("11")
            user = My.Forms.Configurazione.CONFIG("13")
            passw = My.Forms.Configurazione.CONFIG("14")


            MyConnection = New OdbcConnection

            MyConnection.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server & ";Database=" & con & ";User=" & user & ";Password=" & passw & ";Option=3;"
            ' Dropping first lets the CREATE below run whether or not the table exists. Any rows
            ' already in imp_pico are lost each time this runs.
            SQL = "DROP TABLE IF EXISTS `imp_pico`;"

            Esistetab_Imp_pico = "CREATE TABLE `imp_pico` ( `ID` char(8) NOT NULL,`CKY_CNT` char(9) NOT NULL,`NKY_GRP` smallint(6) DEFAULT NULL, `NKY_MASTRO` smallint(6) DEFAULT NULL, `IST_CNT` char(1) DEFAULT NULL, `CDS_DESCTO` char(24) DEFAULT NULL, `NGB_CRITERIO` smallint(6) DEFAULT NULL, `CSG_ANALITICO` char(9) DEFAULT NULL, `CSG_BBAN` char(1) DEFAULT NULL, `CSG_IBAN` char(2) DEFAULT NULL, `NGB_CTRL_IBAN` smallint(6) DEFAULT NULL, `CSG_BBAN_IBAN` char(32) DEFAULT NULL, `NKY_CAT_STAT_CLFR` smallint(6) DEFAULT NULL, `NGB_ZONA` smallint(6) DEFAULT NULL, `NDT_GG_SCAD_FISSA` smallint(6) DEFAULT NULL, `NGB_M_ESCL_1` smallint(6) DEFAULT NULL, `NGB_ANT_POST_1` smallint(6) DEFAULT NULL, `NGB_M_ESCL_2` smallint(6) DEFAULT NULL, `NGB_ANT_POST_2` smallint(6) DEFAULT NULL, `NKY_PAG` smallint(6) DEFAULT NULL, `NKY_PAGA` smallint(6) DEFAULT NULL, `NKY_PAGD` smallint(6) DEFAULT NULL, `IFL_RAGG_EFF` char(1) DEFAULT NULL, `IFL_RAGG_BOL` smallint(6) DEFAULT NULL, `IFL_BOLLO_ESAB` smallint(6) DEFAULT NULL, `IFL_EVAD` smallint(6) DEFAULT NULL, `IFL_CIGCUP` smallint(6) DEFAULT NULL, `CKY_CNT_BAN_PREF` char(9) DEFAULT NULL, `NGB_INSOL` smallint(6) DEFAULT NULL, `NGL_INSOL` double DEFAULT NULL, `NGL_FIDO` double DEFAULT NULL, `CDS_BANCA` char(28) DEFAULT NULL, `DTT_RIDDTMAND` datetime DEFAULT NULL, `CSG_RIDSTS` char(1) DEFAULT NULL, `CSG_RIDTPINC` char(1) DEFAULT NULL, `NGB_SDDMND` smallint(6) DEFAULT NULL, `NGL_ABI` int(11) DEFAULT NULL, `NGL_CAB` int(11) DEFAULT NULL, `IST_FIDOMSG` char(1) DEFAULT NULL, `IFL_TURISMO` smallint(6) DEFAULT NULL, `NGB_LIS` smallint(6) DEFAULT NULL, `NKY_VLT` smallint(6) DEFAULT NULL, `CSG_IVA` char(1) DEFAULT NULL, `NGB_IVA` double DEFAULT NULL, `CDS_NOTA_1` char(36) DEFAULT NULL, `IST_DEST_NOTE_1` char(1) DEFAULT NULL, `DTT_SCAD_1` datetime DEFAULT NULL, `CDS_NOTA_2` char(36) DEFAULT NULL, `IST_DEST_NOTE_2` char(1) DEFAULT NULL, `DTT_SCAD_2` datetime DEFAULT NULL, `CKY_CNT_FAT_A` char(9) DEFAULT NULL, `IFL_CONDES_LIS_VEN` smallint(6) DEFAULT NULL, `IFL_CONDES_CAT_SCO` smallint(6) DEFAULT NULL, `IFL_CONDES_SCO_INC` smallint(6) DEFAULT NULL, `IFL_CONDES_CAT_PRO` smallint(6) DEFAULT NULL, `IFL_CONDES_PART` smallint(6) DEFAULT NULL, `IFL_CONDES_AGE` smallint(6) DEFAULT NULL, `IFL_CONDES_LIN` smallint(6) DEFAULT NULL, `IFL_CONDES_VETT` smallint(6) DEFAULT NULL, `IFL_CONDES_PORTO` smallint(6) DEFAULT NULL, `IFL_CONDES_SPESPE` smallint(6) DEFAULT NULL, `CKY_CNT_SCO_UNO` double DEFAULT NULL, `CKY_CNT_SCO_DUE` double DEFAULT NULL, `CKY_CNT_SCO_TRE` double DEFAULT NULL, `CKY_CNT_SCO_QUA` double DEFAULT NULL, `CKY_CNT_SCO_CIN` double DEFAULT NULL, `CKY_CNT_SCO_SEI` double DEFAULT NULL, `CKY_CNT_SCO_SET` double DEFAULT NULL, `CKY_CNT_SCO_OTT` double DEFAULT NULL, `CKY_CNT_SCO_NOV` double DEFAULT NULL, `CKY_CNT_SCO_VAL` double DEFAULT NULL, `CKY_CNT_AGENTE` char(9) DEFAULT NULL, `NKY_COND_AGENTE` int(11) DEFAULT NULL, `CKY_CNT_VETT` char(9) DEFAULT NULL, `IST_PORTO` char(1) DEFAULT NULL, `CDS_VETT` char(12) DEFAULT NULL, `CDS_INCOTERMS` char(3) DEFAULT NULL, `IST_SPESPE` char(1) DEFAULT NULL, `NMP_SPESPE` double DEFAULT NULL, `IST_NISCALBO` char(32) DEFAULT NULL, `DTT_NISCALBO` datetime DEFAULT NULL, `DTT_ENA_INIZ_RAPP` datetime DEFAULT NULL, `DTT_ENA_FINE_RAPP` datetime DEFAULT NULL, `DTT_ENA_VAR_RAPP` datetime DEFAULT NULL, `CSG_ENA_TPMANDATO` char(1) DEFAULT NULL, `DTT_ULT_CONSG` datetime DEFAULT NULL, `CSG_DOC_ULT_CONSG` char(2) DEFAULT NULL, `CKY_SAZ_ULT_CONSG` smallint(6) DEFAULT NULL, `NGB_SR_ULT_CONSG` smallint(6) DEFAULT NULL, `NGL_NUM_ULT_CONSG` int(11) DEFAULT NULL, `IFL_FATTUR_ELETTR` smallint(6) DEFAULT NULL, `NGB_SR_FAT_ELETTR` smallint(6) DEFAULT NULL, `IFL_DIBA_VARIAZ` smallint(6) DEFAULT NULL, `IST_EXTRA` char(1) DEFAULT NULL, `NGB_LIN` smallint(6) DEFAULT NULL, `NGB_CAT_CF_SCO` smallint(6) DEFAULT NULL, `NGB_CAT_CF_PROVV` smallint(6) DEFAULT NULL, `IFL_NON_VAL_CAUZ` smallint(6) DEFAULT NULL, `NMP_ORD_BOL` double DEFAULT NULL, `NMP_BOLLENET` double DEFAULT NULL, `NMP_BOLLEIVA` double DEFAULT NULL, `NMP_ORDININET` double DEFAULT NULL, `NMP_ORDINIIVA` double DEFAULT NULL, `CDS_CTOCOR_BAN` char(12) DEFAULT NULL, `CSG_ID_BIC` char(12) DEFAULT NULL, `CKY_CNT_CPAR` char(9) DEFAULT NULL, `CKY_CNT_CPAR_ART` char(9) DEFAULT NULL, `CKY_CNT_CPAR_LAV` char(9) DEFAULT NULL, `CKY_CNT_CPAR_CDEP` char(9) DEFAULT NULL, `CKY_CNT_CPAR_SPESA` char(9) DEFAULT NULL, `CKY_CNT_CPAR_PREST` char(9) DEFAULT NULL, `CSG_CLI_RID` char(16) DEFAULT NULL, `CDS_SPEDIZ` char(6) DEFAULT NULL, `NGB_GG_PROR_SCAFIS` smallint(6) DEFAULT NULL, `IND_BAN_CASSA` char(1) DEFAULT NULL, `NGB_NUM_BAN` smallint(6) DEFAULT NULL, `CSG_CTOCOR` char(12) DEFAULT NULL, `IST_CTOCOR` char(1) DEFAULT NULL, `DTT_INI_RAPPRO` datetime DEFAULT NULL, `DTT_FIN_RAPPRO` datetime DEFAULT NULL, `CSG_SIA` char(5) DEFAULT NULL, `CDS_FIRMA_AZI` char(20) DEFAULT NULL, `NMP_FIDO_SCOP` double DEFAULT NULL, `NMP_FIDO_EFF` double DEFAULT NULL, `CDS_CODIMPRESA_RID` char(23) DEFAULT NULL, `CDS_CUC` char(8) DEFAULT NULL, `CDS_CONTAT_RIF` char(32) DEFAULT NULL, `CDS_CONTAT_SETT` char(32) DEFAULT NULL, `CDS_CONTAT_TEL` char(24) DEFAULT NULL, `CDS_CONTAT_NOTA` char(32) DEFAULT NULL, `IFL_CBL_SPORTIVO` smallint(6) DEFAULT NULL, `IFL_CBL_SPORTAZI` smallint(6) DEFAULT NULL, `NAL_CBL_SPORTALR` double DEFAULT NULL, `NAL_CBL_SPORTALC` double DEFAULT NULL, `CDS_RIFAMMPA` char(20) DEFAULT NULL, `IFL_OBRFAMPA` smallint(6) DEFAULT NULL, PRIMARY KEY (`CKY_CNT`), UNIQUE KEY `IMP_PICO_IND1` (`ID`))"
            ' DROP and CREATE run as two separate commands, each on its own open and close of the
            ' same connection.
            MyConnection.Open()
            MyCommand = New OdbcCommand(SQL, MyConnection)
            MyDataReader = MyCommand.ExecuteReader()
            MyConnection.Close()

            MyConnection.Open()
            MyCommand = New OdbcCommand(Esistetab_Imp_pico, MyConnection)
            MyDataReader = MyCommand.ExecuteReader()
            MyConnection.Close()
        Catch aggiornamento
            ' Only this step aborts: the message is shown and the success message at the end is
            ' never reached.
            MyConnection.Close()
            MsgBox(aggiornamento.Message)
            Exit Sub
        End Try
        'TABELLA UTENTI
        Try


            server1 = My.Forms.Configurazione.CONFIG("10")
            con1 = My.Forms.Configurazione.CONFIG("11")
            user1 = My.Forms.Configurazione.CONFIG("13")
            passw1 = My.Forms.Configurazione.CONFIG("14")
            MyConnection1 = New OdbcConnection

            MyConnection1.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server1 & ";Database=" & con1 & ";User=" & user1 & ";Password=" & passw1 & ";Option=3;"

            ' The schema is named as imp_rp explicitly, so this ALTER hits that schema whatever
            ' database CONFIG names. Once the column exists, the statement throws and the Catch
            ' ignores it.
            SQL1 = "ALTER TABLE `imp_rp`.`imp_rudt` ADD COLUMN `IFL_ESPLITPAG` SMALLINT(6) NULL AFTER `IFL_FATTURAPA`; "

            MyConnection1.Open()
            MyCommand1 = New OdbcCommand(SQL1, MyConnection1)
            MyDataReader1 = MyCommand1.ExecuteReader()
            MyConnection1.Close()

        Catch aggiornamenton1
            MyConnection1.Close()
        End Try

        Try


            server3 = My.Forms.Configurazione.CONFIG("10")
            con3 = My.Forms.Configurazione.CONFIG("11")
            user3 = My.Forms.Configurazione.CONFIG("13")
            passw3 = My.Forms.Configurazione.CONFIG("14")
            MyConnection3 = New OdbcConnection

            MyConnection3.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server3 & ";Database=" & con3 & ";User=" & user3 & ";Password=" & passw3 & ";Option=3;"
            SQL2 = "ALTER TABLE `imp_rp`.`carrello` ADD COLUMN `conf_omaggi` VARCHAR(45) NULL AFTER `omaggi`;"

            MyConnection3.Open()
            MyCommand3 = New OdbcCommand(SQL2, MyConnection3)
            MyDataReader3 = MyCommand3.ExecuteReader()
            MyConnection3.Close()

        Catch aggiornamenton3
            MyConnection3.Close()
        End Try

        Try


            server4 = My.Forms.Configurazione.CONFIG("10")
            con4 = My.Forms.Configurazione.CONFIG("11")
            user4 = My.Forms.Configurazione.CONFIG("13")
            passw4 = My.Forms.Configurazione.CONFIG("14")
            MyConnection4 = New OdbcConnection

            MyConnection4.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server4 & ";Database=" & con4 & ";User=" & user4 & ";Password=" & passw4 & ";Option=3;"

            ' CREATE VIEW fails if the view already exists, so it is dropped first. When the view
            ' is absent, this error is swallowed and the next step still creates it.
            SQL4 = "DROP VIEW prodotti "
            MyConnection4.Open()
            MyCommand4 = New OdbcCommand(SQL4, MyConnection4)
            MyDataReader4 = MyCommand4.ExecuteReader()
            MyConnection4.Close()

        Catch aggiornamenton4
            MyConnection4.Close()
        End Try

        Try


            server5 = My.Forms.Configurazione.CONFIG("10")
            con5 = My.Forms.Configurazione.CONFIG("11")
            user5 = My.Forms.Configurazione.CONFIG("13")
            passw5 = My.Forms.Configurazione.CONFIG("14")
            MyConnection5 = New OdbcConnection

            MyConnection5.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server5 & ";Database=" & con5 & ";User=" & user5 & ";Password=" & passw5 & ";Option=3;"
            ' The view definition is split over SQL5, SQL6 and SQL7 and joined at execution. SQL6
            ' and SQL7 are reused by the later steps only after this one has run.
            SQL5 = "CREATE ALGORITHM = UNDEFINED DEFINER = `root`@`localhost` SQL SECURITY DEFINER VIEW `prodotti` AS select  `a`.`CKY_ART` AS `CKY_ART`, `a`.`CDS_ART` AS `CDS_ART`,  `a`.`CDS_AGGIUN_ART` AS `CDS_AGGIUN_ART`, `a`.`CSG_ART_ALT` AS `CSG_ART_ALT`, `a`.`CSG_UNIMIS_PRI` AS `CSG_UNIMIS_PRI`, `a`.`NPZ_ART_CONF` AS `NPZ_ART_CONF`, `a`.`CKY_MERC` AS `CKY_MERC`, `e`.`CKY_MERC_PADRE` AS `CKY_MERC_PADRE`, `e`.`CDS_MERC` AS `CDS_MERC`, `a`.`NGB_IVA` AS `NGB_IVA`,"
            SQL6 = " `b`.`PRG_LISTINI` AS `PRG_LISTINI`, `b`.`NPZ_LIS` AS `NPZ_LIS`, `a`.`NMP_UCA` AS `NMP_UCA`,  `a`.`NMP_COSTD` AS `NMP_COSTD`,  `f`.`NGB_ANNO` AS `NGB_ANNO`, `f`.`NMP_INV` AS `NMP_INV`, `f`.`NMP_CAR` AS `NMP_CAR`, `f`.`NMP_SCAR` AS `NMP_SCAR`, `g`.`NQT_ORD_FOR` AS `NQT_ORD_FOR`, `g`.`NQT_ORD_CLI` AS `NQT_ORD_CLI`,`g`.`NQT_SOSP_CLI` AS `NQT_SOSP_CLI`, `a`.`NGB_CAT_ART_SCO` AS `NGB_CAT_ART_SCO`,`a`.`CSG_IVA` AS `CSG_IVA`,`h`.`CDS_NOTA` AS `CDS_NOTA`, `i`.`NQT_PRENDI` AS `NQT_PRENDI`,"
            SQL7 = "`i`.`NQT_PAGHI` AS `NQT_PAGHI`from ((((((`imp_arti` `a` join `imp_arti_listini` `b` ON ((`a`.`CKY_ART` = `b`.`CKY_ART`))) join `imp_anamer` `e` ON ((`a`.`CKY_MERC` = `e`.`CKY_MERC`))) left join `imp_artp_qta` `f` ON ((`a`.`CKY_ART` = `f`.`CKY_ART`))) left join `imp_artp_ordi` `g` ON ((`a`.`CKY_ART` = `g`.`CKY_ART`))) left join `imp_artm_note` `h` ON ((`a`.`CKY_ART` = `h`.`CKY_ART`))) left join `imp_artm` `i` ON ((`a`.`CKY_ART` = `i`.`CKY_ART`)))"
            MyConnection5.Open()
            MyCommand5 = New OdbcCommand(SQL5 & SQL6 & SQL7, MyConnection5)
            MyDataReader5 = MyCommand5.ExecuteReader()
            MyConnection5.Close()

        Catch aggiornamenton5
            MyConnection5.Close()
        End Try

        Try


            server6 = My.Forms.Configurazione.CONFIG("10")
            con6 = My.Forms.Configurazione.CONFIG("11")
            user6 = My.Forms.Configurazione.CONFIG("13")
            passw6 = My.Forms.Configurazione.CONFIG("14")
            MyConnection6 = New OdbcConnection

            MyConnection6.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server6 & ";Database=" & con6 & ";User=" & user6 & ";Password=" & passw6 & ";Option=3;"
            SQL6 = "ALTER TABLE `imp_rp`.`contatti` ADD COLUMN `codfisc` VARCHAR(45) NULL AFTER `listino`;"

            MyConnection6.Open()
            MyCommand6 = New OdbcCommand(SQL6, MyConnection6)
            MyDataReader6 = MyCommand6.ExecuteReader()
            MyConnection6.Close()

        Catch aggiornamenton6
            MyConnection6.Close()
        End Try

        Try


            server7 = My.Forms.Configurazione.CONFIG("10")
            con7 = My.Forms.Configurazione.CONFIG("11")
            user7 = My.Forms.Configurazione.CONFIG("13")
            passw7 = My.Forms.Configurazione.CONFIG("14")
            MyConnection7 = New OdbcConnection

            MyConnection7.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server7 & ";Database=" & con7 & ";User=" & user7 & ";Password=" & passw7 & ";Option=3;"
            ' Adds two columns in one ALTER. Once they exist, it throws and the UPDATE below is
            ' skipped.
            SQL7 = "ALTER TABLE `imp_rp`.`config` ADD COLUMN `mod_prezzo` VARCHAR(45) NULL AFTER `vis_esis`,ADD COLUMN `mod_sconto` VARCHAR(45) NULL AFTER `mod_prezzo`;"
            MyConnection7.Open()
            MyCommand7 = New OdbcCommand(SQL7, MyConnection7)
            MyDataReader7 = MyCommand7.ExecuteReader()
            MyConnection7.Close()

            ' Runs only when the ALTER just succeeded, so these defaults are written on the first
            ' upgrade and never overwrite later settings.
            SQL7 = "UPDATE `imp_rp`.`config` SET `mod_prezzo`='NO', `mod_sconto`='SI'"
            MyConnection7.Open()
            MyCommand7 = New OdbcCommand(SQL7, MyConnection7)
            MyDataReader7 = MyCommand7.ExecuteReader()
            MyConnection7.Close()

        Catch aggiornamenton7
            MyConnection7.Close()
            MsgBox(aggiornamenton7.Message)
        End Try

        ' Shown once the first step has run, whether or not the later steps, which fail when
        ' already applied, succeeded.
        MsgBox("Archivio Aggiornato con successo!!!")

    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button6.Click
        Try
            ' Ping throws when the host cannot be resolved or no network is present, and returns
            ' False when the host does not answer in time; either sets the red label.
            If My.Computer.Network.Ping("www.google.com", 1000) Then
                Label10.Text = " Connessione Disponibile"
                Label10.ForeColor = System.Drawing.Color.Green
            Else
                Label10.Text = " Connessione non Disponibile"
                Label10.ForeColor = System.Drawing.Color.Red
            End If
        Catch
            Label10.Text = " Connessione non Disponibile"
            Label10.ForeColor = System.Drawing.Color.Red
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the connection check on every tick, so the label follows connectivity while the form
    ''' is open.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Button6_Click(sender, e)
    End Sub

    Private Sub Label10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label10.Click

    End Sub
End Class
