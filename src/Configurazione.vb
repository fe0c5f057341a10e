' Edits a MySQL settings table, config, through a Windows form using the MySQL ODBC 3.51 driver,
' and offers buttons that create or upgrade that table and start backup batch files. Load and
' CONFIG both take SELECT * rows and pick each setting by column index 1 to 32. They therefore
' depend on the column order set by the CREATE TABLE in Button1_Click and Button5_Click. Save
' replaces the table contents with one row built from the controls, deleting and inserting inside
' one transaction, so the readers can treat the table as a single row. The create and upgrade
' buttons share no state with the rest, and they open and close their own connection around each
' statement.
Imports System.Data.Odbc
''' <summary>
''' Settings form for the Config table. Reading (Load and CONFIG) uses the built-in server and
''' database with the user and password of the settings file (SELL.exe.config). Saving and the
''' table upgrade connect with whatever the Database tab holds when the button is clicked.
''' </summary>
Public Class Configurazione

    ''' <summary>
    ''' Returns the text of one Config column chosen by a key from "1" to "32", where the key is the
    ''' column's position, so position 0 (idconfig) can't be asked for. Every row is read in table
    ''' order, and each setting keeps the last value that could be read as a string. With the single
    ''' row that Save leaves, that row decides. A key outside "1".."32", or any failure to connect
    ''' or query, returns the key itself: CONFIG("40") gives "40", and with the server down
    ''' CONFIG("5") gives "5".
    ''' </summary>
    Function CONFIG(ByVal CAMPO As String) As String
        Try
            Dim tabella_config As String = "Config"
            ' These four start with the built-in server and database and the settings file's user
            ' and password, and are replaced by columns 10, 11, 13 and 14 only when those hold
            ' text. Keys "10", "11", "13" and "14" therefore fall back to these instead of Nothing.
            Dim server = "localhost"
            Dim database = "IMP_RP"
            ' AppSettings gives Nothing for a key that the settings file lacks, and & treats
            ' Nothing as an empty string, so the connection is then tried with an empty user or
            ' password.
            Dim uid = System.Configuration.ConfigurationManager.AppSettings("utente_db")
            Dim pwd = System.Configuration.ConfigurationManager.AppSettings("pw_db")

            Dim MySqlConn As New OdbcConnection
            ' Values are joined into the string as they are, so the user and password must not
            ' contain a semicolon, which the driver would read as the start of another key.
            MySqlConn.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server & ";Database=" & database & ";User=" & uid & ";Password=" & pwd & ";Option=3;"
            ' SELECT * is read by position below, so the table's physical column order decides
            ' which index holds which setting. Renaming a column changes nothing here, but moving
            ' one shifts every key after it.
            Dim query As String = "SELECT * FROM " & tabella_config
            MySqlConn.Open()
            Dim MyCommand2 As OdbcCommand
            MyCommand2 = New OdbcCommand(query, MySqlConn)
            Dim Reader2 As OdbcDataReader

            ' These are declared without a type, so they are Object and start as Nothing. A column
            ' that never yields a string leaves its variable Nothing, and CONFIG then returns
            ' Nothing for that key.
            Dim f1_anno_gestione
            Dim f2_costi
            Dim f3_totdoc_visible
            Dim f4_mittente_mail
            Dim f5_smtp_mail
            Dim f6_oggetto_mail
            Dim f7_testo_mail
            Dim f8_dest_mail
            Dim f9_tip_db
            Dim f12_porta_db
            Dim f15_server_ftp
            Dim f16_utente_ftp
            Dim f17_pw_ftp
            Dim f18_import_ftp
            Dim f19_export_ftp
            Dim f20_sigla
            Dim f21_solodisp
            Dim f22_user_aut_mail
            Dim f23_pwd_aut_mail
            Dim f24_invia_mail_cliente_mail
            Dim f25_accisa
            Dim f26_colli
            Dim f27_mail_obbligatoria
            Dim f28_omaggi
            Dim f29_blocca_art
            Dim f30_vis_esis
            Dim f31_mod_prezzo
            Dim f32_mod_sconti

            Reader2 = MyCommand2.ExecuteReader
            ' With more than one row, later rows overwrite earlier ones column by column. A NULL
            ' in a later row keeps the earlier row's value, because GetString throws and the
            ' assignment never happens.
            Do While Reader2.Read

                Try
                    ' Each read has its own Try, so a NULL, an index past the last column or a
                    ' non-string value skips only this setting and the rest still load.
                    f1_anno_gestione = Reader2.GetString(1)
                Catch
                End Try

                Try
                    f2_costi = Reader2.GetString(2)
                Catch
                End Try

                Try
                    f3_totdoc_visible = Reader2.GetString(3)
                Catch
                End Try

                Try
                    f4_mittente_mail = Reader2.GetString(4)
                Catch
                End Try

                Try
                    f5_smtp_mail = Reader2.GetString(5)
                Catch
                End Try

                Try
                    f6_oggetto_mail = Reader2.GetString(6)
                Catch
                End Try

                Try
                    f7_testo_mail = Reader2.GetString(7)
                Catch
                End Try

                Try
                    f8_dest_mail = Reader2.GetString(8)
                Catch
                End Try

                Try
                    f9_tip_db = Reader2.GetString(9)
                Catch
                End Try

                Try
                    ' The connection is already open when this runs, so the row's server only
                    ' changes what key "10" returns. It does not change where this query ran.
                    server = Reader2.GetString(10)
                Catch
                End Try

                Try
                    database = Reader2.GetString(11)
                Catch
                End Try

                Try
                    f12_porta_db = Reader2.GetString(12)
                Catch
                End Try

                Try
                    uid = Reader2.GetString(13)
                Catch
                End Try

                Try
                    pwd = Reader2.GetString(14)
                Catch
                End Try

                Try

                    f15_server_ftp = Reader2.GetString(15)
                Catch
                End Try

                Try
                    f16_utente_ftp = Reader2.GetString(16)
                Catch
                End Try

                Try
                    f17_pw_ftp = Reader2.GetString(17)
                Catch
                End Try

                Try
                    f18_import_ftp = Reader2.GetString(18)
                Catch
                End Try

                Try

                    f19_export_ftp = Reader2.GetString(19)
                Catch
                End Try

                Try
                    f20_sigla = Reader2.GetString(20)
                Catch
                End Try

                Try
                    f21_solodisp = Reader2.GetString(21)
                Catch
                End Try

                Try
                    f22_user_aut_mail = Reader2.GetString(22)
                Catch
                End Try


                Try
                    f23_pwd_aut_mail = Reader2.GetString(23)
                Catch
                End Try


                Try
                    f24_invia_mail_cliente_mail = Reader2.GetString(24)
                Catch
                End Try

                Try
                    f25_accisa = Reader2.GetString(25)
                Catch
                End Try

                Try
                    f26_colli = Reader2.GetString(26)
                Catch
                End Try

                Try
                    f27_mail_obbligatoria = Reader2.GetString(27)
                Catch
                End Try

                Try
                    f28_omaggi = Reader2.GetString(28)
                Catch
                End Try

                Try
                    f29_blocca_art = Reader2.GetString(29)
                Catch
                End Try

                Try
                    f30_vis_esis = Reader2.GetString(30)
                Catch
                End Try

                Try
                    f31_mod_prezzo = Reader2.GetString(31)
                Catch
                End Try

                Try
                    f32_mod_sconti = Reader2.GetString(32)
                Catch
                End Try

            Loop
            MySqlConn.Close()

            ' Keys are compared as exact strings: "05" or " 5" match no branch and come back
            ' unchanged.
            If CAMPO = "1" Then
                CAMPO = f1_anno_gestione
            ElseIf CAMPO = "2" Then
                CAMPO = f2_costi
            ElseIf CAMPO = "3" Then
                CAMPO = f3_totdoc_visible
            ElseIf CAMPO = "4" Then
                CAMPO = f4_mittente_mail
            ElseIf CAMPO = "5" Then
                CAMPO = f5_smtp_mail
            ElseIf CAMPO = "6" Then
                CAMPO = f6_oggetto_mail
            ElseIf CAMPO = "7" Then
                CAMPO = f7_testo_mail
            ElseIf CAMPO = "8" Then
                CAMPO = f8_dest_mail
            ElseIf CAMPO = "9" Then
                CAMPO = f9_tip_db
            ElseIf CAMPO = "10" Then
                CAMPO = server
            ElseIf CAMPO = "11" Then
                CAMPO = database
            ElseIf CAMPO = "12" Then
                CAMPO = f12_porta_db
            ElseIf CAMPO = "13" Then
                CAMPO = uid
            ElseIf CAMPO = "14" Then
                CAMPO = pwd
            ElseIf CAMPO = "15" Then
                CAMPO = f15_server_ftp
            ElseIf CAMPO = "16" Then
                CAMPO = f16_utente_ftp
            ElseIf CAMPO = "17" Then
                CAMPO = f17_pw_ftp
            ElseIf CAMPO = "18" Then
                CAMPO = f18_import_ftp
            ElseIf CAMPO = "19" Then
                CAMPO = f19_export_ftp
            ElseIf CAMPO = "20" Then
                CAMPO = f20_sigla
            ElseIf CAMPO = "21" Then
                CAMPO = f21_solodisp
            ElseIf CAMPO = "22" Then
                CAMPO = f22_user_aut_mail
            ElseIf CAMPO = "23" Then
                CAMPO = f23_pwd_aut_mail
            ElseIf CAMPO = "24" Then
                CAMPO = f24_invia_mail_cliente_mail
            ElseIf CAMPO = "25" Then
                CAMPO = f25_accisa
            ElseIf CAMPO = "26" Then
                CAMPO = f26_colli
            ElseIf CAMPO = "27" Then
                CAMPO = f27_mail_obbligatoria
            ElseIf CAMPO = "28" Then
                CAMPO = f28_omaggi
            ElseIf CAMPO = "29" Then
                CAMPO = f29_blocca_art
            ElseIf CAMPO = "30" Then
                CAMPO = f30_vis_esis
            ElseIf CAMPO = "31" Then
                CAMPO = f31_mod_prezzo
            ElseIf CAMPO = "32" Then
                CAMPO = f32_mod_sconti
            Else
                ' The connection was already closed above, and Close on a closed OdbcConnection
                ' does nothing. The unmatched key is returned exactly as it came in.
                MySqlConn.Close()
            End If
        Catch ex As Exception
        End Try
        Return CAMPO
    End Function

    ''' <summary>
    ''' Saves the form to config as one new row. The 32 values are taken from the controls first and
    ''' then written over a connection built from the Database tab, so settings can go to a database
    ''' other than the one Load read. On success the form closes and a confirmation appears.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim tabella_config As String = "config"

        ' Every value is a control's Text, so an empty box saves an empty string, not NULL. CONFIG
        ' then returns "" for that key instead of its fallback; for example, an empty TextBox1
        ' makes CONFIG("10") return "".
        Dim anno_gestione, costi, totdoc_visible, smtp_mail, mittente_mail, oggetto_mail, tipo_db, nome_db, user_aut_mail, server_db, porta_db, utente_db, pw_db, dest_mail, testo_mail, server_ftp, utente_ftp, pw_ftp, import_ftp, export_ftp, sigla, solodisp As String
        Dim pwd_aut_mail, invia_mail_cliente, accisa, colli, mail_obbligatoria, omaggi, blocca_art, vis_esis, mod_prezzo, mod_sconti As String

        anno_gestione = ComboBox6.Text
        costi = ComboBox7.Text
        totdoc_visible = ComboBox3.Text
        mittente_mail = TextBox8.Text
        smtp_mail = ComboBox1.Text
        oggetto_mail = TextBox9.Text
        testo_mail = TextBox10.Text
        dest_mail = TextBox11.Text
        tipo_db = ComboBox2.Text

        ' These four boxes feed both the saved row and the connection string below. The server,
        ' database name, user and password written to the row are therefore the ones the save
        ' itself connected with.
        server_db = TextBox1.Text
        porta_db = TextBox3.Text
        utente_db = TextBox4.Text
        pw_db = TextBox2.Text
        nome_db = TextBox14.Text

        server_ftp = TextBox5.Text
        utente_ftp = TextBox6.Text
        pw_ftp = TextBox7.Text
        import_ftp = TextBox12.Text
        export_ftp = TextBox13.Text
        sigla = TextBox15.Text
        solodisp = ComboBox4.Text
        user_aut_mail = TextBox17.Text

        pwd_aut_mail = TextBox16.Text
        invia_mail_cliente = ComboBox5.Text
        accisa = ComboBox8.Text
        colli = ComboBox9.Text
        mail_obbligatoria = ComboBox10.Text
        omaggi = ComboBox11.Text
        blocca_art = ComboBox12.Text
        vis_esis = ComboBox13.Text
        mod_prezzo = ComboBox14.Text
        mod_sconti = ComboBox15.Text

        Try
            Dim MySqlConn As New OdbcConnection
            MySqlConn.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server_db & ";Database=" & nome_db & ";User=" & utente_db & ";Password=" & pw_db & ";Option=3;"
            ' ODBC parameters bind by position: the ? markers take values in the order the loop
            ' adds them. The array below must follow this column list, with porta_db before
            ' nome_db, and not the table's order or the form's layout.
            Dim query As String = "insert INTO " & tabella_config & " (1_anno_gestione,costi,totdoc_visible,mittente_mail,smtp_mail,oggetto_mail,testo_mail,dest_mail,tip_db,server_db,porta_db,utente_db,pw_db,nome_db,server_ftp,utente_ftp,pw_ftp,import_ftp,export_ftp,siglazie,disponibili,user_aut_mail,pwd_aut_mail,invia_mail_cliente,accisa,colli,mail_obbligatoria,omaggi,blocca_art,vis_esis,mod_prezzo,mod_sconto) VALUES (?,?,?,?,?,?,?,?, ?,?,?,?,?,?,?,?, ?,?,?,?,?,?,?,?, ?,?,?,?,?,?,?,?)"

            ' Runs first on the same connection and in the same transaction, so that the insert
            ' leaves exactly one row for CONFIG and Load to read, and a failed insert keeps the old
            ' row.
            Dim query1 As String = "DELETE FROM CONFIG"

            Try
                MySqlConn.Open()
                ' The delete and the insert can only be undone together if the table uses a
                ' transactional engine, such as the InnoDB that the CREATE TABLE in this form
                ' requests.
                Dim transazione As OdbcTransaction = MySqlConn.BeginTransaction()
                Dim MyCommand2 As OdbcCommand
                Dim MyCommand3 As OdbcCommand
                MyCommand2 = New OdbcCommand(query1, MySqlConn, transazione)
                Dim Reader2, Reader3 As OdbcDataReader
                ' ExecuteReader only runs the DELETE here, because it returns no rows to read.
                Reader2 = MyCommand2.ExecuteReader

                MyCommand3 = New OdbcCommand(query, MySqlConn, transazione)
                ' Every parameter is named "?" because the ODBC provider ignores parameter names.
                ' There are 32 markers for 32 values, so adding a setting means adding a column
                ' name, a marker and an array entry at the same position in each.
                For Each valore As String In New String() {anno_gestione, costi, totdoc_visible, mittente_mail, smtp_mail, oggetto_mail, testo_mail, dest_mail, tipo_db, server_db, porta_db, utente_db, pw_db, nome_db, server_ftp, utente_ftp, pw_ftp, import_ftp, export_ftp, sigla, solodisp, user_aut_mail, pwd_aut_mail, invia_mail_cliente, accisa, colli, mail_obbligatoria, omaggi, blocca_art, vis_esis, mod_prezzo, mod_sconti}
                    MyCommand3.Parameters.AddWithValue("?", valore)
                Next
                Reader3 = MyCommand3.ExecuteReader
                transazione.Commit()
                MySqlConn.Close()
            Catch ex As Exception
                ' Closing without the commit rolls the delete back. The form stays open.
                MySqlConn.Close()
                MsgBox(ex.Message)
                Exit Sub
            End Try
            ' The confirmation box is shown after Close, so it appears once the form is already
            ' gone.
            Me.Close()
            MsgBox("Parametri Correttamente Modificati")
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Fills the controls from Config through the connection of CONFIG, not the values typed on the
    ''' Database tab. An open or query failure shows its message and leaves the designer defaults in
    ''' place.
    ''' </summary>
    Private Sub Configurazione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim tabella_config As String = "Config"
            Dim server = "localhost"
            Dim database = "IMP_RP"
            Dim uid = System.Configuration.ConfigurationManager.AppSettings("utente_db")
            Dim pwd = System.Configuration.ConfigurationManager.AppSettings("pw_db")

            Dim MySqlConn As New OdbcConnection
            MySqlConn.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server & ";Database=" & database & ";User=" & uid & ";Password=" & pwd & ";Option=3;"
            Dim query As String = "SELECT * FROM " & tabella_config
            MySqlConn.Open()
            Dim MyCommand2 As OdbcCommand
            MyCommand2 = New OdbcCommand(query, MySqlConn)
            Dim Reader2 As OdbcDataReader

            Dim f1_anno_gestione
            Dim f2_costi
            Dim f3_totdoc_visible
            Dim f4_mittente_mail
            Dim f5_smtp_mail
            Dim f6_oggetto_mail
            Dim f7_testo_mail
            Dim f8_dest_mail
            Dim f9_tip_db
            Dim f12_porta_db
            Dim f15_server_ftp
            Dim f16_utente_ftp
            Dim f17_pw_ftp
            Dim f18_import_ftp
            Dim f19_export_ftp
            Dim f20_sigla
            Dim f21_solodisp
            Dim f22_user_aut_mail
            Dim f23_pwd_aut_mail
            Dim f24_invia_mail_cliente_mail
            Dim f25_accisa
            Dim f26_colli
            Dim f27_mail_obbligatoria
            Dim f28_omaggi
            Dim f29_blocca_art
            Dim f30_vis_esis
            Dim f31_mod_prezzo
            Dim f32_mod_sconti


            Reader2 = MyCommand2.ExecuteReader
            ' The controls are set inside the loop once per row, so with several rows the form
            ' shows the last readable value of each setting. With no rows, nothing is assigned and
            ' the designer defaults stay.
            Do While Reader2.Read

                Try
                    f1_anno_gestione = Reader2.GetString(1)
                Catch
                End Try

                Try
                    f2_costi = Reader2.GetString(2)
                Catch
                End Try

                Try
                    f3_totdoc_visible = Reader2.GetString(3)
                Catch
                End Try

                Try
                    f4_mittente_mail = Reader2.GetString(4)
                Catch
                End Try

                Try
                    f5_smtp_mail = Reader2.GetString(5)
                Catch
                End Try

                Try
                    f6_oggetto_mail = Reader2.GetString(6)
                Catch
                End Try

                Try
                    f7_testo_mail = Reader2.GetString(7)
                Catch
                End Try

                Try
                    f8_dest_mail = Reader2.GetString(8)
                Catch
                End Try

                Try
                    f9_tip_db = Reader2.GetString(9)
                Catch
                End Try

                ' When server_db, nome_db, utente_db or pw_db is NULL, the connection's own value
                ' is kept. TextBox1, TextBox14, TextBox4 and TextBox2 then show "localhost",
                ' "IMP_RP" and the settings file's user and password, and a later Save writes
                ' those into the row.
                Try
                    server = Reader2.GetString(10)
                Catch
                End Try

                Try
                    database = Reader2.GetString(11)
                Catch
                End Try

                Try
                    f12_porta_db = Reader2.GetString(12)
                Catch
                End Try

                Try
                    uid = Reader2.GetString(13)
                Catch
                End Try

                Try
                    pwd = Reader2.GetString(14)
                Catch
                End Try

                Try

                    f15_server_ftp = Reader2.GetString(15)
                Catch
                End Try

                Try
                    f16_utente_ftp = Reader2.GetString(16)
                Catch
                End Try

                Try
                    f17_pw_ftp = Reader2.GetString(17)
                Catch
                End Try

                Try
                    f18_import_ftp = Reader2.GetString(18)
                Catch
                End Try

                Try

                    f19_export_ftp = Reader2.GetString(19)
                Catch
                End Try

                Try
                    f20_sigla = Reader2.GetString(20)
                Catch
                End Try

                Try
                    f21_solodisp = Reader2.GetString(21)
                Catch
                End Try

                Try
                    f22_user_aut_mail = Reader2.GetString(22)
                Catch
                End Try

                Try
                    f23_pwd_aut_mail = Reader2.GetString(23)
                Catch
                End Try


                Try
                    f24_invia_mail_cliente_mail = Reader2.GetString(24)
                Catch
                End Try


                Try
                    f25_accisa = Reader2.GetString(25)
                Catch
                End Try

                Try
                    f26_colli = Reader2.GetString(26)
                Catch
                End Try

                Try
                    f27_mail_obbligatoria = Reader2.GetString(27)
                Catch
                End Try

                Try
                    f28_omaggi = Reader2.GetString(28)
                Catch
                End Try

                Try
                    f29_blocca_art = Reader2.GetString(29)
                Catch
                End Try

                Try
                    f30_vis_esis = Reader2.GetString(30)
                Catch
                End Try

                Try
                    f31_mod_prezzo = Reader2.GetString(31)
                Catch
                End Try

                Try
                    f32_mod_sconti = Reader2.GetString(32)
                Catch
                End Try

                ' A setting whose column never gave a string is still Nothing here and is still
                ' assigned, which clears the control instead of keeping its designer default.
                Try
                    ComboBox6.Text = f1_anno_gestione
                Catch
                End Try

                Try
                    ComboBox7.Text = f2_costi
                Catch
                End Try

                Try
                    ComboBox3.Text = f3_totdoc_visible
                Catch
                End Try

                Try
                    TextBox8.Text = f4_mittente_mail
                Catch
                End Try

                Try
                    ComboBox1.Text = f5_smtp_mail
                Catch
                End Try

                Try
                    TextBox9.Text = f6_oggetto_mail
                Catch
                End Try

                Try
                    TextBox10.Text = f7_testo_mail
                Catch
                End Try

                Try
                    TextBox11.Text = f8_dest_mail
                Catch
                End Try

                Try
                    ComboBox2.Text = f9_tip_db
                Catch
                End Try

                Try
                    ' The server and database go to TextBox1 and TextBox14, the boxes that Save
                    ' and the table buttons read to build their own connections.
                    TextBox1.Text = server
                Catch
                End Try

                Try
                    TextBox3.Text = f12_porta_db
                Catch
                End Try

                Try
                    TextBox4.Text = uid
                Catch
                End Try

                Try
                    TextBox2.Text = pwd
                Catch
                End Try

                Try
                    TextBox14.Text = database
                Catch
                End Try

                Try
                    TextBox5.Text = f15_server_ftp
                Catch
                End Try

                Try
                    TextBox6.Text = f16_utente_ftp
                Catch
                End Try

                Try
                    TextBox7.Text = f17_pw_ftp
                Catch
                End Try

                Try
                    TextBox12.Text = f18_import_ftp
                Catch
                End Try

                Try
                    TextBox13.Text = f19_export_ftp
                Catch
                End Try

                Try
                    TextBox15.Text = f20_sigla
                Catch
                End Try

                Try
                    ComboBox4.Text = f21_solodisp
                Catch
                End Try

                Try
                    TextBox17.Text = f22_user_aut_mail
                Catch
                End Try

                Try
                    TextBox16.Text = f23_pwd_aut_mail
                Catch
                End Try

                Try
                    ComboBox5.Text = f24_invia_mail_cliente_mail
                Catch
                End Try

                Try
                    ComboBox8.Text = f25_accisa
                Catch
                End Try

                Try
                    ComboBox9.Text = f26_colli
                Catch
                End Try
                Try
                    ComboBox10.Text = f27_mail_obbligatoria
                Catch
                End Try
                Try
                    ComboBox11.Text = f28_omaggi
                Catch
                End Try

                Try
                    ComboBox12.Text = f29_blocca_art
                Catch
                End Try
                Try
                    ComboBox13.Text = f30_vis_esis
                Catch
                End Try
                Try
                    ComboBox14.Text = f31_mod_prezzo
                Catch
                End Try
                Try
                    ComboBox15.Text = f32_mod_sconti
                Catch
                End Try

            Loop
            MySqlConn.Close()

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Tries to create config in the database named on the Database tab, and on any failure runs
    ''' the upgrade statements in the Catch. A wrong password or an unreachable server also leads
    ''' there. The upgrade then fails as well and shows its own message, while the first error is
    ''' discarded.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim MySqlConn As OdbcConnection
            Dim MyCommand3, MyCommand2 As OdbcCommand
            Dim Reader2, Reader3 As OdbcDataReader

            Dim query As String
            Dim server_db = TextBox1.Text
            Dim porta_db = TextBox3.Text
            Dim utente_db = TextBox4.Text
            Dim pw_db = TextBox2.Text
            Dim nome_db = TextBox14.Text


            MySqlConn = New OdbcConnection
            MySqlConn.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server_db & ";Database=" & nome_db & ";User=" & utente_db & ";Password=" & pw_db & ";Option=3;"
            ' CREATE TABLE without IF NOT EXISTS fails when config already exists, and that
            ' failure is what sends an existing database into the upgrade branch. A table made
            ' here has all the columns up to mod_sconto that Save writes.
            query = "CREATE TABLE `config` (`idconfig` int(11) NOT NULL AUTO_INCREMENT," & "`1_anno_gestione` varchar(4) DEFAULT NULL,`costi` varchar(2) DEFAULT NULL,`totdoc_visible` varchar(2) DEFAULT NULL,`mittente_mail` varchar(100) DEFAULT NULL,`smtp_mail` varchar(100) DEFAULT NULL,`oggetto_mail` varchar(100) DEFAULT NULL,"
            ' The columns are declared in the order CONFIG and Load read them: idconfig at 0, then
            ' 1_anno_gestione at 1 through mod_sconto at 32. server_db is at 10 and nome_db at 11,
            ' ahead of porta_db at 12.
            query = query & "`testo_mail` varchar(255) DEFAULT NULL,`dest_mail` varchar(100) DEFAULT NULL,`tip_db` varchar(100) DEFAULT NULL,`server_db` varchar(150) DEFAULT NULL,`nome_db` varchar(100) DEFAULT NULL,`porta_db` varchar(45) DEFAULT NULL,`utente_db` varchar(100) DEFAULT NULL,`pw_db` varchar(100) DEFAULT NULL,`server_ftp` varchar(255) DEFAULT NULL,`utente_ftp` varchar(100) DEFAULT NULL,"
            query = query & "`pw_ftp` varchar(100) DEFAULT NULL,`import_ftp` varchar(200) DEFAULT NULL,`export_ftp` varchar(200) DEFAULT NULL,`siglazie` varchar(3) DEFAULT NULL,`disponibili` varchar(45) DEFAULT NULL,`user_aut_mail` varchar(145) DEFAULT NULL,`pwd_aut_mail` varchar(145) DEFAULT NULL,`invia_mail_cliente` varchar(45) DEFAULT NULL,`accisa` varchar(145) DEFAULT NULL,`colli` varchar(45) DEFAULT NULL,`mail_obbligatoria` varchar(45) DEFAULT NULL,`omaggi` varchar(45) DEFAULT NULL,`blocca_art` varchar(45) DEFAULT NULL,`vis_esis` varchar(45) DEFAULT NULL,`mod_prezzo` varchar(45) DEFAULT NULL,`mod_sconto` varchar(45) DEFAULT NULL,PRIMARY KEY (`idconfig`)) ENGINE=InnoDB AUTO_INCREMENT=10 DEFAULT CHARSET=latin1;"
            MySqlConn.Open()
            MyCommand2 = New OdbcCommand(query, MySqlConn)
            ' ExecuteReader only runs the statement here, because a CREATE TABLE returns no rows.
            Reader2 = MyCommand2.ExecuteReader
            MySqlConn.Close()
            MsgBox("Tabella Creata con successo!!!")
        Catch ex As Exception
            'creazioni tabella tentativo2.0
            Try

                Dim MySqlConn As OdbcConnection
                Dim MyCommand3, MyCommand2 As OdbcCommand
                Dim Reader2, Reader3 As OdbcDataReader

                Dim query As String
                Dim server_db = TextBox1.Text
                Dim porta_db = TextBox3.Text
                Dim utente_db = TextBox4.Text
                Dim pw_db = TextBox2.Text
                Dim nome_db = TextBox14.Text


                MySqlConn = New OdbcConnection
                MySqlConn.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server_db & ";Database=" & nome_db & ";User=" & utente_db & ";Password=" & pw_db & ";Option=3;"
                ' The new columns are placed after `disponibili`, so this statement needs that
                ' column to exist already in config, as in a table from an older version.
                query = "ALTER TABLE `config` ADD COLUMN `user_aut_mail` VARCHAR(145) NULL AFTER `disponibili`,ADD COLUMN `pwd_aut_mail` VARCHAR(145) NULL AFTER `user_aut_mail`,ADD COLUMN `invia_mail_cliente` VARCHAR(45) NULL AFTER `pwd_aut_mail`,ADD COLUMN `accisa` VARCHAR(145) NULL AFTER `invia_mail_cliente`,ADD COLUMN `colli` VARCHAR(45) NULL AFTER `accisa`,ADD COLUMN `mail_obbligatoria` VARCHAR(45) NULL AFTER `colli`"
                MySqlConn.Open()
                MyCommand2 = New OdbcCommand(query, MySqlConn)
                Reader2 = MyCommand2.ExecuteReader
                MySqlConn.Close()

                'modifica la tabella carrello aggiungendo i campi imposta e contrassegno 
                query = "ALTER TABLE `carrello` ADD COLUMN `imposta` VARCHAR(45) NULL AFTER `note`,ADD COLUMN `contrassegno` VARCHAR(45) NULL AFTER `imposta`"
                ' This reopens the same connection object that was closed above. The three
                ' statements run one after another inside one Try, so the first one to fail ends
                ' it. If config already has the new columns, carrello and oc_testata are not
                ' changed either.
                MySqlConn.Open()
                MyCommand2 = New OdbcCommand(query, MySqlConn)
                Reader2 = MyCommand2.ExecuteReader
                MySqlConn.Close()

                'aggiunta campo trasporto 
                query = "ALTER TABLE `imp_rp`.`oc_testata` ADD COLUMN `trasporto` VARCHAR(45) NULL AFTER `pagamento`"


                ' The statement names the schema imp_rp outright, so it changes that database
                ' whatever TextBox14 holds. The two statements before it act on the database named
                ' in TextBox14.
                MySqlConn.Open()
                MyCommand2 = New OdbcCommand(query, MySqlConn)
                Reader2 = MyCommand2.ExecuteReader
                MySqlConn.Close()


                ' This message appears only when all three ALTER statements have succeeded.
                MsgBox("Archivio Aggiornata con successo!!!")
            Catch ex1 As Exception
                MsgBox(ex1.Message)
            End Try
            'fine tentativo2.0
        End Try

    End Sub

    ''' <summary>
    ''' Starts the batch file through the shell. The relative path is looked up from the process's
    ''' current working directory, and if it can't be found, the start fails and its message is
    ''' shown. The call returns once the process has started, without waiting for the batch to
    ''' finish or checking how it ended.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Process.Start("backup\backup.bat")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same relative lookup and no-wait start as the backup button, but with the restore
    ''' batch file.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Process.Start("backup\restore.bat")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a third batch file from the same backup folder, with the same path lookup, no
    ''' waiting, and the message shown on failure.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            Process.Start("backup\a1_0.bat")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same create-or-upgrade steps as Button1_Click, with identical statements. A change
    ''' to the table layout or the upgrade must be made in both handlers to keep the buttons alike.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            Dim MySqlConn As OdbcConnection
            Dim MyCommand3, MyCommand2 As OdbcCommand
            Dim Reader2, Reader3 As OdbcDataReader

            Dim query As String
            Dim server_db = TextBox1.Text
            Dim porta_db = TextBox3.Text
            Dim utente_db = TextBox4.Text
            Dim pw_db = TextBox2.Text
            Dim nome_db = TextBox14.Text


            MySqlConn = New OdbcConnection
            MySqlConn.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server_db & ";Database=" & nome_db & ";User=" & utente_db & ";Password=" & pw_db & ";Option=3;"
            query = "CREATE TABLE `config` (`idconfig` int(11) NOT NULL AUTO_INCREMENT," & "`1_anno_gestione` varchar(4) DEFAULT NULL,`costi` varchar(2) DEFAULT NULL,`totdoc_visible` varchar(2) DEFAULT NULL,`mittente_mail` varchar(100) DEFAULT NULL,`smtp_mail` varchar(100) DEFAULT NULL,`oggetto_mail` varchar(100) DEFAULT NULL,"
            query = query & "`testo_mail` varchar(255) DEFAULT NULL,`dest_mail` varchar(100) DEFAULT NULL,`tip_db` varchar(100) DEFAULT NULL,`server_db` varchar(150) DEFAULT NULL,`nome_db` varchar(100) DEFAULT NULL,`porta_db` varchar(45) DEFAULT NULL,`utente_db` varchar(100) DEFAULT NULL,`pw_db` varchar(100) DEFAULT NULL,`server_ftp` varchar(255) DEFAULT NULL,`utente_ftp` varchar(100) DEFAULT NULL,"
            query = query & "`pw_ftp` varchar(100) DEFAULT NULL,`import_ftp` varchar(200) DEFAULT NULL,`export_ftp` varchar(200) DEFAULT NULL,`siglazie` varchar(3) DEFAULT NULL,`disponibili` varchar(45) DEFAULT NULL,`user_aut_mail` varchar(145) DEFAULT NULL,`pwd_aut_mail` varchar(145) DEFAULT NULL,`invia_mail_cliente` varchar(45) DEFAULT NULL,`accisa` varchar(145) DEFAULT NULL,`colli` varchar(45) DEFAULT NULL,`mail_obbligatoria` varchar(45) DEFAULT NULL,`omaggi` varchar(45) DEFAULT NULL,`blocca_art` varchar(45) DEFAULT NULL,`vis_esis` varchar(45) DEFAULT NULL,`mod_prezzo` varchar(45) DEFAULT NULL,`mod_sconto` varchar(45) DEFAULT NULL,PRIMARY KEY (`idconfig`)) ENGINE=InnoDB AUTO_INCREMENT=10 DEFAULT CHARSET=latin1;"
            MySqlConn.Open()
            MyCommand2 = New OdbcCommand(query, MySqlConn)
            Reader2 = MyCommand2.ExecuteReader
            MySqlConn.Close()
            MsgBox("Tabella Creata con successo!!!")
        Catch ex As Exception
            'creazioni tabella tentativo2.0
            Try

                Dim MySqlConn As OdbcConnection
                Dim MyCommand3, MyCommand2 As OdbcCommand
                Dim Reader2, Reader3 As OdbcDataReader

                Dim query As String
                Dim server_db = TextBox1.Text
                Dim porta_db = TextBox3.Text
                Dim utente_db = TextBox4.Text
                Dim pw_db = TextBox2.Text
                Dim nome_db = TextBox14.Text


                MySqlConn = New OdbcConnection
                MySqlConn.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server_db & ";Database=" & nome_db & ";User=" & utente_db & ";Password=" & pw_db & ";Option=3;"
                ' As in Button1_Click, this needs an existing disponibili column, and if it fails,
                ' the carrello and oc_testata changes below are skipped.
                query = "ALTER TABLE `config` ADD COLUMN `user_aut_mail` VARCHAR(145) NULL AFTER `disponibili`,ADD COLUMN `pwd_aut_mail` VARCHAR(145) NULL AFTER `user_aut_mail`,ADD COLUMN `invia_mail_cliente` VARCHAR(45) NULL AFTER `pwd_aut_mail`,ADD COLUMN `accisa` VARCHAR(145) NULL AFTER `invia_mail_cliente`,ADD COLUMN `colli` VARCHAR(45) NULL AFTER `accisa`,ADD COLUMN `mail_obbligatoria` VARCHAR(45) NULL AFTER `colli`"
                MySqlConn.Open()
                MyCommand2 = New OdbcCommand(query, MySqlConn)
                Reader2 = MyCommand2.ExecuteReader
                MySqlConn.Close()

                'modifica la tabella carrello aggiungendo i campi imposta e contrassegno 
                query = "ALTER TABLE `carrello` ADD COLUMN `imposta` VARCHAR(45) NULL AFTER `note`,ADD COLUMN `contrassegno` VARCHAR(45) NULL AFTER `imposta`"
                ' Each statement reopens the connection that was closed after the previous one, so
                ' each one runs in its own session.
                MySqlConn.Open()
                MyCommand2 = New OdbcCommand(query, MySqlConn)
                Reader2 = MyCommand2.ExecuteReader
                MySqlConn.Close()

                'aggiunta campo trasporto 
                query = "ALTER TABLE `imp_rp`.`oc_testata` ADD COLUMN `trasporto` VARCHAR(45) NULL AFTER `pagamento`"


                MySqlConn.Open()
                MyCommand2 = New OdbcCommand(query, MySqlConn)
                Reader2 = MyCommand2.ExecuteReader
                MySqlConn.Close()


                ' This message appears only when all three ALTER statements in this branch have
                ' succeeded.
                MsgBox("Archivio Aggiornata con successo!!!")
            Catch ex1 As Exception
                MsgBox(ex1.Message)
            End Try
            'fine tentativo2.0
        End Try

    End Sub
End Class
