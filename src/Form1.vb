Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem Aufruf von InitializeComponent() hinzu.

    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Dim sVaterchromosom(128) As Char, sMutterchromosom(128) As Char, sKombinationen As String, sVaterzeichen As String, sMutterzeichen As String
        Dim sProtokoll As String = "", sMerkmalsausprägung() As String, i As Integer, ii As Integer, iii As Integer, iiii As Integer, iiiii As Integer

        Dim iPotenz As Long, iMerkmalsausprägung(), iKombinationen(,) As Long, iVerhältnis() As Long, iBuchstabe As Integer, iHäufigkeit As Long, sZeile As String, iAnzahlAusprägungen() As Long, j As Integer, lMerkmale As Long, iMerkmale As Integer
        Dim dAusprägung, dAnzahlKombinationen, dDominanz As Double, iBuchstabe2, iAnzahl, iGrenze, iHäufigkeitGroßbuchstabe2 As Integer, iHäufigkeitKleinbuchstabe As Integer, iKleinbuchstabe2, iGroßbuchstabe2, iGroßbuchstabe As Integer, iKleinbuchstabe As Integer
        Dim iAnzahlChromosomen As Integer, iStellungChromosomen As Integer
        Dim sBuchstabe As String = ""
        Dim sMutterKleinbuchstabe As String ' aus Mutter
        Dim sVaterKleinbuchstabe As String
        Dim sKleinbuchstabe As String ' der Nachkomme
        Dim iZentrierung As Integer
        Dim iZeile As Integer
        Dim iCursorposition As Integer ' Cursorposition im Textfeld

        ' alle Nicht-Buchstaben aus dem eingegebenen String löschen
        For i = 1 To Len(txtVater.Text)
            ' Only the letters "A" to "Z" and "a" to "z" are kept.
            If Mid(txtVater.Text, i, 1) Like "[A-Za-z]" Then
                sBuchstabe = sBuchstabe & Mid(txtVater.Text, i, 1) ' Ergebnis
            End If
        Next i
        ' The cleaned text is written back, so every later step reads the filtered input.
        txtVater.Text = sBuchstabe ' neuer String
        ' This is reset so the filter for parent 2 starts from an empty result.
        sBuchstabe = "" ' löschen

        ' alle Nicht-Buchstaben aus dem eingegebenen String löschen
        For i = 1 To Len(txtMutter.Text)
            If Mid(txtMutter.Text, i, 1) Like "[A-Za-z]" Then
                sBuchstabe = sBuchstabe & Mid(txtMutter.Text, i, 1) ' Ergebnis
            End If
        Next i
        txtMutter.Text = sBuchstabe ' neuer String

        ' Länge der beiden Merkmalssequenzen prüfen
        If Len(txtVater.Text) <> Len(txtMutter.Text) Then ' wenn Zeichenfolge unterschiedlich lang, ...
            txtErgebnis.Text = "Fehler: Die beiden Merkmalssequenzen sind unterschiedlich lang!" ' Fehler ausgeben
            Exit Sub
        End If

        ' mindestens ein Merkmal erforderlich
        If Len(txtVater.Text) = 0 Then
            txtErgebnis.Text = "Fehler: Es wurden keine Merkmale eingegeben!" ' Fehler ausgeben
            Exit Sub
        End If

        ' Prüfen, ob jeder Buchstabe 2x vorhanden ist

        ' 1. Elter
        For i = 1 To Len(txtVater.Text) 'für jeden Buchstaben...
            iAnzahlChromosomen = 0 ' Anzahl gefundener Chromosomen initialisieren
            For ii = 1 To Len(txtVater.Text) 'dessen Anzahl prüfen
                ' Counting ignores case, so "Aa" passes and "AAA" fails. Each letter must occur
                ' exactly twice.
                If UCase(Mid(txtVater.Text, i, 1)) = UCase(Mid(txtVater.Text, ii, 1)) Then ' .. = gefunden
                    iAnzahlChromosomen = iAnzahlChromosomen + 1 'Anzahl erhöhen
                End If 'IF
            Next ii 'Nächste ZÄHLSCHLEIFE
            If iAnzahlChromosomen <> 2 Then ' wenn nicht 2mal vorhanden, ...
                txtErgebnis.Text = "Fehler: Alle Buchstaben müssen zweimal vorkommen (Elter 1)!" ' Fehler ausgeben
                Exit Sub 'Sub wegen Fehler sofort verlassen
            End If 'IF
        Next i 'NÄCHSTE HAUPTSCHLEIFE

        ' 2. Elter
        For i = 1 To Len(txtMutter.Text) 'für jeden Buchstaben...
            iAnzahlChromosomen = 0 ' Anzahl gefundener Chromosomen initialisieren
            For ii = 1 To Len(txtMutter.Text) 'dessen Anzahl prüfen
                If UCase(Mid(txtMutter.Text, i, 1)) = UCase(Mid(txtMutter.Text, ii, 1)) Then ' .. = gefunden
                    iAnzahlChromosomen = iAnzahlChromosomen + 1 'Anzahl erhöhen
                End If 'IF
            Next ii 'Nächste ZÄHLSCHLEIFE
            If iAnzahlChromosomen <> 2 Then ' wenn nicht 2mal vorhanden, ...
                txtErgebnis.Text = "Fehler: Alle Buchstaben müssen zweimal vorkommen (Elter 2)!" ' Fehler ausgeben
                Exit Sub 'Sub wegen Fehler sofort verlassen
            End If 'IF
        Next i 'NÄCHSTE HAUPTSCHLEIFE

        ' Prüfen, ob beide Sequenzen übereinstimmen
        For i = 1 To Len(txtVater.Text) 'für jeden Buchstaben...
            ' Both parents must list the same letters in the same order, while case may differ.
            If UCase(Mid(txtVater.Text, i, 1)) <> UCase(Mid(txtMutter.Text, i, 1)) Then 'vergleichen
                txtErgebnis.Text = "Fehler: Die beiden Merkmalssequenzen stimmen nicht überein!" ' Fehler ausgeben
                Exit Sub 'Sub wegen Fehler sofort verlassen
            End If 'IF
        Next i 'Nächste HAUPTSCHLEIFE

        ' Because every letter occurs exactly twice, the length is even and the division is whole.
        ' Example: "AABBCC" gives 3.
        lblMerkmale.Text = (Len(txtVater.Text) / 2).ToString

        lMerkmale = lblMerkmale.Text ' Anzahl der zu untersuchende Merkmale

        ' Only rows 0 to n-1 are used, with columns 0 to 2n.
        ReDim iKombinationen(lMerkmale, 2 * lMerkmale) '  Platz für Anzahl der Merkmale und der Buchstaben schaffen (2 * lMerkmale: pro Merkmal 2 Buchstaben)
        ReDim iVerhältnis(0 To 2 ^ lMerkmale) '  Arbeitsspeicher reservieren (verhältnis zueinander)
        ReDim sMerkmalsausprägung(0 To (2 ^ lMerkmale) ^ 2)

        sZeile = vbCrLf ' Zeilentrenner
        sProtokoll = "Protokoll:" & sZeile
        ' The number of combinations grows as 4^n. Example: n=3 gives 64 and n=8 gives 65536.
        sProtokoll = sProtokoll & "Anzahl Kombinationen: " & ((2 ^ lMerkmale) ^ 2).ToString & sZeile
        sProtokoll = sProtokoll & "Äußerliche Unterscheidbarkeit bei völliger Dominanz: " & (2 ^ lMerkmale).ToString & sZeile

        '*********************************************
        '* Berechnung nach dem Pascal´schen Dreieck  *
        '*********************************************

        iKombinationen(0, lMerkmale - 1) = 1
        iKombinationen(0, lMerkmale + 1) = 1

        For i = 1 To lMerkmale - 1
            For ii = 1 To (2 * lMerkmale) - 1
                iKombinationen(i, ii) = iKombinationen(i - 1, ii - 1) + iKombinationen(i - 1, ii + 1)
            Next
        Next
        ' The inner loop never writes columns 0 and 2n, so the outer ones are set here. For n=1
        ' the loop is skipped and these repeat the seeds.
        iKombinationen(lMerkmale - 1, 0) = 1
        iKombinationen(lMerkmale - 1, 2 * lMerkmale) = 1

        '****************************************************************
        '* Berechnung der Aufspaltung laut "Pascal´schem Dreieck"
        '****************************************************************

        i = 0
        iii = 0

        ' A single pass of the For already fills all 2^n entries. Each coefficient C(n,k) yields
        ' that many entries of 3^(n-k). Example: n=3 gives 27:9:9:9:3:3:3:1, and n=2 gives
        ' 9:3:3:1.
        While i < (2 ^ lMerkmale) - 1
            For ii = 0 To 2 * lMerkmale
                If iKombinationen(lMerkmale - 1, ii) <> 0 Then
                    For iiiii = 1 To iKombinationen(lMerkmale - 1, ii)
                        iVerhältnis(i) = 3 ^ (lMerkmale - iii)
                        i = i + 1
                    Next
                    iii = iii + 1
                End If
            Next
        End While

        sProtokoll = sProtokoll & "Verhältnis der Aufspaltung: "
        For i = 0 To (2 ^ lMerkmale) - 1
            sProtokoll = sProtokoll & iVerhältnis(i).ToString

            If i < (2 ^ lMerkmale) - 1 Then ' Doppelpunkt ausser bei letzter Stelle
                sProtokoll = sProtokoll & ":"
            End If

        Next i

        sProtokoll = sProtokoll & sZeile
        sProtokoll = sProtokoll & "F1: " & sZeile

        ' Kombinationsfolge bestimmen

        sProtokoll = sProtokoll & "Kombinationssequenzen:" & sZeile

        ' Bit ii of i picks parent 1 (0) or parent 2 (1) for position ii+1. So the 4^n values of i
        ' cover every per-position choice over the 2n positions. Example with n=1, "AA" and "aa":
        ' i=0..3 gives AA, aA, Aa, aa.
        For i = 0 To ((2 ^ lMerkmale) ^ 2) - 1 ' für jedes Merkmal ..

            For ii = 0 To (2 * lMerkmale) - 1

                If (i And 2 ^ ii) = 0 Then
                    sMerkmalsausprägung(i) = sMerkmalsausprägung(i) & Mid(txtVater.Text, ii + 1, 1)
                Else
                    sMerkmalsausprägung(i) = sMerkmalsausprägung(i) & Mid(txtMutter.Text, ii + 1, 1)
                End If

            Next

        Next

        For i = 0 To ((2 ^ lMerkmale) ^ 2) - 1
            sProtokoll = sProtokoll & sMerkmalsausprägung(i) & sZeile
        Next i

        sProtokoll = sProtokoll & sZeile
        sProtokoll = sProtokoll & "Merkmalsausprägung bei völliger Dominanz:" & sZeile

        ' The dominant count for trait i is kept at index 2i and the recessive count at 2i+1.
        ReDim iAnzahlAusprägungen(0 To (lMerkmale * 2)) ' Dimension anpassen für äußerliche Unterscheidbarkeit
        ' Each trait's letter once, in the order it first occurs, so "ABAB" gives "AB" as "AABB" does.
        sBuchstabe = ""
        For i = 1 To Len(txtVater.Text)
            If InStr(UCase(sBuchstabe), UCase(Mid(txtVater.Text, i, 1))) = 0 Then
                sBuchstabe = sBuchstabe & Mid(txtVater.Text, i, 1)
            End If
        Next i

        For i = 0 To lMerkmale - 1 ' Schleife für jedes Chromosom

            For ii = 0 To ((2 ^ lMerkmale) ^ 2) - 1 ' mit jeder Kombination

                ' A combination shows the dominant trait when the upper-case letter occurs
                ' anywhere in it, which needs a case-sensitive InStr.
                If InStr(sMerkmalsausprägung(ii), UCase(Mid(sBuchstabe, i + 1, 1))) > 0 Then ' Dominanz des Nachkommen
                    iAnzahlAusprägungen(i * 2) = iAnzahlAusprägungen(i * 2) + 1 'Anzahl der Ausprägung erhöhen
                Else
                    iAnzahlAusprägungen((i * 2) + 1) = iAnzahlAusprägungen((i * 2) + 1) + 1 ' Anzahl der Ausprägungen erhöhen
                End If

            Next ' Nächste Kombination
            ' The divisor is the total of 4^n combinations. Example: "AA" with "aa" gives A:
            ' 100.00 % and a: 0.00 %.
            sProtokoll = sProtokoll & UCase(Mid(sBuchstabe, i + 1, 1)) & ": " & _
                (((100 * iAnzahlAusprägungen(i * 2)) / ((2 ^ lMerkmale) ^ 2)).ToString("0.00")) & " %" & sZeile ' Ergebnis mit Prozentzahl
            sProtokoll = sProtokoll & LCase(Mid(sBuchstabe, i + 1, 1)) & ": " & _
                (((100 * iAnzahlAusprägungen((i * 2) + 1)) / ((2 ^ lMerkmale) ^ 2)).ToString("0.00")) & " %" & sZeile ' Ergebnis mit Prozentzahl
        Next i ' nächstes Merkmal

        sProtokoll = sProtokoll & sZeile

        txtErgebnis.Text = sProtokoll ' protokoll ausgeben

    End Sub


End Class
