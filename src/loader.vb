''' <summary>
''' Main window that hosts other forms as MDI children, labelled with the text of the AGENTE
''' control. On load it opens a clienti window, and menu items open further clienti, Form4 or sync
''' windows. clienti and Form4 children copy AGENTE's text into their Label7 when they open. Closing
''' this window, or choosing the UtilityToolStripMenuItem1 entry, ends the whole process through
''' End.
''' </summary>
Public Class loader


    ''' <summary>
    ''' End stops the process at once, so every child window and sync window closes with it, and no
    ''' other form's closing events run.
    ''' </summary>
    Private Sub loader_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    ''' <summary>
    ''' Ending the process here, when closing begins, means execution stops before FormClosed would
    ''' be raised.
    ''' </summary>
    Private Sub loader_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub

    Private Sub loader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The clienti window opened at startup matches the one VenditaAlBancoToolStripMenuItem
        ' opens, so changes to one setup usually belong in both.
        Dim finestra As New clienti
        ' AGENTE's text is read once, when the child opens, so later changes to AGENTE do not
        ' reach windows that are already open.
        finestra.Label7.Text = AGENTE.Text
        ' Assigning MdiParent before Show makes the child open inside this window instead of as a
        ' separate top-level window.
        finestra.MdiParent = Me
        finestra.Show()

    End Sub

    Private Sub UtilityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UtilityToolStripMenuItem.Click

    End Sub

    Private Sub VenditaAlBancoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VenditaAlBancoToolStripMenuItem.Click
        ' Each click builds a new instance, so repeated clicks open several independent clienti
        ' windows.
        Dim finestra As New clienti
        finestra.Label7.Text = AGENTE.Text
        finestra.MdiParent = Me
        finestra.Show()

    End Sub


    Private Sub FidelityCardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ConfigurazioniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigurazioniToolStripMenuItem.Click

    End Sub

    Private Sub MyCashKbToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This Form4 setup repeats in ToolStripMenuItem3_Click: Button12 is shown, Label23 reads
        ' "Tutti:" and Label7 carries the agent text.
        Dim finestra As New Form4
        finestra.MdiParent = Me
        finestra.Button12.Visible = True
        finestra.Label23.Text = "Tutti:"
        finestra.Label7.Text = AGENTE.Text
        finestra.Show()
    End Sub


    Private Sub PolitichePremiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AnagraficaTessereToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub ChiusuraFineSerataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TabelleDiMagazzinpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PluToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MagazzinoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MagazzinoToolStripMenuItem.Click

    End Sub

    Private Sub ConfigurazioniGeneraliToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigurazioniGeneraliToolStripMenuItem.Click

    End Sub

    Private Sub AggiornamentoPrezziToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        
        ' The local variable takes the type's name, and with no MdiParent set the window opens as
        ' a top-level form.
        Dim sync As New sync
        sync.Show()
        
    End Sub
    Private Sub ChiusureCasseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AnagraficaTesserePuntiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' This menu entry ends the process in the same way as closing the main window.
    ''' </summary>
    Private Sub UtilityToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UtilityToolStripMenuItem1.Click
        End
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim finestra As New Form4
        finestra.MdiParent = Me
        finestra.Button12.Visible = True
        finestra.Label23.Text = "Tutti:"
        finestra.Label7.Text = AGENTE.Text
        finestra.Show()

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Dim sync As New sync
        sync.Show()
    End Sub

    Private Sub AGENTE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AGENTE.Click

    End Sub
End Class
