' Configures the form when it loads: it lays out and shows or hides controls according to
' configuration flags, then fills its lists by calling button click handlers. Each flag is read
' from Configurazione.CONFIG by a numeric string key and counts as on only when it equals "SI";
' any other value takes the Else branch. The flags decide which buttons and panels appear, where
' Panel5, Panel7 and Panel31 sit, whether TextBox1 shares its row with TextBox17, and whether
' price and discount can be edited. Label98, Label99 and Label100 echo three of the flags as SI or
' NO. Loading runs last, after every flag has been applied.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that handlers in this class can attach to their events through
    ''' Handles clauses; being Friend, they are also reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Grid columns are fields too, so code can refer to a column by these names rather than by
    ''' index.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Conf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents prz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sconto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents iva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents imposta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents contassegno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents omaggi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents conf_omaggi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents codart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ean As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents um As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrpMerc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents A_iva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents confez As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents listino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents costoultimo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents costostandard As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents esis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents disponibilita As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catsco_art As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents esenzione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents note_art As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents prendi_art As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paghi_art As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Every branch below sets a control both ways, so the result depends only on the configuration
    ''' values and not on the control's designer defaults.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' These defaults match the "NO" case for packages: a wide quantity box with Label109 and
        ' TextBox17 hidden.
        TextBox1.Location = New Point(71, 83)
        TextBox1.Size = New Size(103, 40)
        Label109.Visible = False
        TextBox17.Visible = False

        ' The path is relative, so it resolves against the process's current directory.
        ' NormalNoFocus starts the program without taking focus from this form. If the executable
        ' cannot be found, Shell throws and the rest of this method does not run.
        Shell("utility\tastiera\tastiera.exe", AppWinStyle.NormalNoFocus)

        ' Each value is kept as a string and compared with "SI" below. A missing or differently
        ' written value therefore turns the feature off.
        Dim costi As String = Configurazione.CONFIG("2")
        Dim totdoc_visible As String = Configurazione.CONFIG("3")
        Dim accisa As String = Configurazione.CONFIG("25")
        Dim colli As String = Configurazione.CONFIG("26")

        Dim omaggi As String = Configurazione.CONFIG("28")

        Dim vis_esis As String = Configurazione.CONFIG("30")
        Dim mod_prezzo As String = Configurazione.CONFIG("31")
        Dim mod_sconto As String = Configurazione.CONFIG("32")

        'abilito/disabilito il pulsante dei costi
        If costi = "SI" Then
            Button18.Visible = True
        Else
            Button18.Visible = False
        End If
        'visualizzo/disattivo il pulsante del totale ordine
        If totdoc_visible = "SI" Then
            Button20.Visible = True
        Else
            Button20.Visible = False
        End If
        'gestione delle accise
        If accisa = "SI" Then
            ' With excise on, Panel28 takes space and Panel31 drops to 215. Panel5 and
            ' Panel7 move up to 177, above it.
            Panel28.Visible = True
            Panel31.Visible = True
            Panel31.Location = New Point(-3, 215)
            Panel5.Location = New Point(190, 177)
            Panel7.Location = New Point(7, 177)
            Label99.Text = "SI"
        Else
            ' Panel31 stays visible in both branches. Without excise it moves up to 167, into the
            ' space Panel28 would take, and Panel5 and Panel7 drop to 219 below it.
            Panel28.Visible = False
            Panel31.Visible = True
            Label99.Text = "NO"
            Panel31.Location = New Point(-3, 167)
            Panel7.Location = New Point(7, 219)
            Panel5.Location = New Point(190, 219)
        End If
        'gestione dei colli
        If colli = "SI" Then
            Label5.Text = "Conf."
            Label5.Text = "Q.ta"
            Label98.Text = "SI"
            ' Halving TextBox1 from 103 to 50 wide leaves room on its row for Label109 and
            ' TextBox17, which appear only in this mode.
            TextBox1.Size = New Size(50, 40)
            Label109.Visible = True
            TextBox17.Visible = True
        Else
            Label5.Text = "Qta."
            Label98.Text = "NO"
            ' Repeating the Load defaults keeps this branch correct even if the defaults at the
            ' top are changed later.
            TextBox1.Size = New Size(103, 40)
            Label109.Visible = False
            TextBox17.Visible = False
        End If
        'gestione degli omaggi
        If omaggi = "SI" Then
            Panel30.Visible = True
            Label100.Text = "SI"
        Else
            Panel30.Visible = False
            Label100.Text = "NO"
        End If
        'visualizzo/nascondo esistenza e disponibilità
        If vis_esis = "SI" Then
            ' Panel34 is the panel whose visibility this flag controls, showing or hiding
            ' existence and availability.
            Panel34.Visible = True
        Else
            Panel34.Visible = False
        End If
        'abilito o disabilito la modifica del prezzo
        If mod_prezzo = "SI" Then
            ' TextBox6 is only disabled, not hidden, so its value stays visible when the price
            ' cannot be changed.
            TextBox6.Enabled = True
        Else
            TextBox6.Enabled = False

        End If
        'abilito o disabilito la modifica dello sconto
        If mod_sconto = "SI" Then
            ' TextBox2 works like TextBox6: when the setting is off it is disabled but still
            ' shown.
            TextBox2.Enabled = True
        Else
            TextBox2.Enabled = False
        End If

        ' The click handlers are called directly with the Load event's sender and args, so the
        ' same loading code runs at startup as on a button press. They run only after every
        ' configuration-driven setting above has been applied.
        Button10_Click(sender, e)
        Button23_Click_1(sender, e) 'carico l'elenco dei gruppi merceologici
        Button36_Click(sender, e) 'carico listino e categoria sconto del cliente
        Button25_Click(sender, e) ' carico l'elenco completo degli articoli
    End Sub

End Class
