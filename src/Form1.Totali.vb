' Computes the totals of one order line and writes them to the form's labels. TOTALI reads
' quantity, free-goods count, pack factors, unit price, a discount chain and a tax rate from text
' boxes and labels. The "SI"/"NO" flags in Label98, Label99 and Label100 choose pack scaling,
' excise charges and free-goods handling. The net is price times quantity less each discount in
' turn. Tax and excise are then added, and the results are shown as euro strings rounded to three
' decimals.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox

    Public Sub TOTALI()
        Dim ACCISA As String
        ACCISA = Label99.Text

        Dim COLLI As String
        COLLI = Label98.Text

        Dim OMAGGI As String
        OMAGGI = Label100.Text

        Dim A1
        A1 = TextBox17.Text

        Dim A2
        ' An empty free-goods pack counts as 0, as in TOTALI_CARRELLO.
        A2 = Val(TextBox16.Text)

        Dim PRZ As Decimal
        PRZ = 0

        Dim SC As Decimal
        SC = 0

        Dim CON As Decimal
        CON = 0

        Dim PZ As Decimal
        PZ = 0

        Dim CNT As Decimal
        CNT = 0

        Dim QTA As Decimal
        Dim PREZZO As Decimal

        Dim PER As Decimal

        Dim NET As Decimal

        If TextBox1.Text = "" Then
            QTA = 0
        Else
            QTA = TextBox1.Text
        End If

        If TextBox10.Text <> "" Then
            PER = TextBox10.Text
        Else
            PER = 0
        End If

        ' With the pack flag set, TextBox1 counts packs, so the quantity becomes units, e.g. 3
        ' packs of 12 give 36.
        If COLLI = "SI" Then
            ' An empty or zero factor is treated as 1 so the unit price is not wiped out.
            If A1 = "" OrElse A1 = 0 Then
                A1 = 1
            End If
            QTA = QTA * A1
        End If

        ' Formatting and converting back rounds QTA to three decimals before it is used in any
        ' product.
        QTA = QTA.ToString("0.000")

        PER = PER.ToString("0.000")

        PREZZO = Val(TextBox6.Text)

        Dim STR As String

        STR = TextBox2.Text

        Dim IVA As String

        IVA = Val(Label48.Text)

        Dim PRZUNI As String
        PRZUNI = Label15.Text

        Dim PRZSCAU As String
        PRZSCAU = Label18.Text

        Dim LUN As Integer

        LUN = Len(STR)

        ' Val reads only a dot as decimal separator, so "2,5" must become "2.5" before the parts
        ' are converted.
        STR = Replace(STR, ",", ".")

        Dim A() As String
        ReDim A(9)


        A(0) = ""
        A(1) = ""
        A(2) = ""
        A(3) = ""
        A(4) = ""
        A(5) = ""
        A(6) = ""
        A(7) = ""
        A(8) = ""
        A(9) = ""

        Dim I As Integer

        I = 1

        Dim C As Integer

        ' Splits the chain on "+" into A(1), A(2) and so on, e.g. "10+5" gives "10" and "5";
        ' unused slots stay empty and Val turns them into 0, which takes nothing off.
        For C = 1 To LUN

            If Mid(STR, C, 1) <> "+" Then

                A(I) = A(I) & Mid(STR, C, 1)

            Else

                If Mid(STR, C, 1) = "+" Then
                    I = I + 1
                End If
            End If

        Next

        If ACCISA = "SI" Then

            ' A conversion error here is swallowed, and charges not yet computed stay zero: an
            ' article without excise leaves Label15 and Label18 empty, and has none.
            Try
                If TextBox1.Text <> "" Then
                    CON = TextBox1.Text
                Else
                    CON = 0
                End If

                If TextBox10.Text <> "" Then
                    PZ = TextBox10.Text
                Else
                    PZ = 0
                End If

                ' Without free goods, the per-unit values in Label15 and Label18 multiply the
                ' quantity already scaled by the pack factor.
                If OMAGGI = "NO" Then
                    SC = PRZUNI * QTA
                End If

                If OMAGGI = "NO" Then
                    PRZ = PRZSCAU * QTA
                End If

                ' With free goods, the paid count CON and the free count PZ both bear excise; with
                ' packs each is scaled by its own factor, e.g. 2 packs of 6 plus 1 free pack of 4
                ' give 16 units, otherwise the two are simply added.
                If OMAGGI = "SI" Then
                    If COLLI = "SI" Then
                        SC = PRZUNI * (CON * A1 + PZ * A2)
                    End If
                End If

                If OMAGGI = "SI" Then
                    If COLLI = "SI" Then
                        PRZ = PRZSCAU * (CON * A1 + PZ * A2)
                    End If
                End If

                If OMAGGI = "SI" Then
                    If COLLI = "NO" Then
                        SC = PRZUNI * (CON + PZ)
                    End If
                End If

                If OMAGGI = "SI" Then
                    If COLLI = "NO" Then
                        PRZ = PRZSCAU * (CON + PZ)
                    End If
                End If

            Catch

            End Try

        End If

        ' Each discount applies to what the previous ones left, so 10+5 on 100 gives 85.5, not 85.
        NET = QTA * PREZZO

        NET = NET - (NET * Val(A(1))) / 100

        NET = NET - (NET * Val(A(2))) / 100

        NET = NET - (NET * Val(A(3))) / 100

        NET = NET - (NET * Val(A(4))) / 100

        NET = NET - (NET * Val(A(5))) / 100

        NET = NET - (NET * Val(A(6))) / 100

        NET = NET - (NET * Val(A(7))) / 100

        NET = NET - (NET * Val(A(8))) / 100

        NET = NET - (NET * Val(A(9))) / 100

        Dim pro As Decimal

        ' Adds the tax rate IVA as a percentage, e.g. 85.5 at 22 gives 104.31.
        pro = NET + NET * IVA / 100
        pro = pro.ToString("0.000")
        ' CNT starts at 0, so it ends up as the net rounded to three decimals.
        CNT = CNT + NET.ToString("0.000")

        Label8.Text = "€ " & CNT
        Label51.Text = "€ " & pro

        Dim SCR As Decimal

        ' SCR is the line total with excise; it and its taxed form SCRCIVA are rounded only after
        ' the tax is added.
        SCR = PRZ + SC + CNT

        Dim SCRCIVA As Double

        SCRCIVA = SCR + SCR * IVA / 100

        SCR = SCR.ToString("0.000")

        SCRCIVA = SCRCIVA.ToString("0.000")

        If ACCISA = "SI" Then
            Label97.Text = "€ " & SCR
            Label95.Text = "€ " & SCRCIVA
            ' Label51, set above to the taxed net, is replaced by the excise part alone, PRZ plus
            ' SC.
            Label51.Text = "€ " & SCR - CNT
        End If

        If ACCISA = "NO" Then
            ' The unit prices need a quantity: with none they keep what they showed.
            If QTA <> 0 Then
                ' Here the same two labels show per-unit values, e.g. a net of 85.5 on 3 units
                ' gives 28.5.
                Label97.Text = "€ " & NET / QTA
                Label95.Text = "€ " & pro / QTA
            End If
            ' Without excise, PRZ and SC stay 0, so the difference shown is 0.
            Label51.Text = "€ " & SCR - CNT
        End If

    End Sub

End Class
