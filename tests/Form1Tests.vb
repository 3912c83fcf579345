' Drives the window as a user does: both parents typed in, the button pressed, the result box read.
Public Class Form1Tests

    Private Shared Function Kreuzen(vater As String, mutter As String) As Form1
        Dim f As New Form1()
        ' PerformClick only raises Click on a button that can be selected, which needs the form to
        ' be shown; the caller owns the returned form and disposes it with Using.
        f.Show()
        f.txtVater.Text = vater
        f.txtMutter.Text = mutter
        f.btnStart.PerformClick()
        Return f
    End Function

    ' The lines between "Kombinationssequenzen:" and the next blank line.
    Private Shared Function Kombinationen(protokoll As String) As String()
        Dim zeilen = protokoll.Split(New String() {vbCrLf}, StringSplitOptions.None)
        ' If the header is missing, IndexOf gives -1, Skip(0) starts at the first line, and the
        ' lines up to the first blank one are returned instead.
        Return zeilen.Skip(Array.IndexOf(zeilen, "Kombinationssequenzen:") + 1).TakeWhile(Function(z) z <> "").ToArray()
    End Function

    <Fact>
    Public Sub DreiMerkmaleGebenDasVolleProtokoll()
        Using f = Kreuzen("AABBCC", "aabbcc")
            Dim p = f.txtErgebnis.Text
            ' Three traits give 4^3 = 64 combinations and 2^3 = 8 phenotypes; expanding (3:1)^3
            ' yields the counts 27, 9, 9, 9, 3, 3, 3, 1.
            Assert.Equal("3", f.lblMerkmale.Text)
            Assert.StartsWith("Protokoll:" & vbCrLf & "Anzahl Kombinationen: 64" & vbCrLf &
                "Äußerliche Unterscheidbarkeit bei völliger Dominanz: 8" & vbCrLf &
                "Verhältnis der Aufspaltung: 27:9:9:9:3:3:3:1" & vbCrLf, p)
            Dim k = Kombinationen(p)
            Assert.Equal(64, k.Distinct().Count())
            ' Each combination keeps the letter order of the input and holds exactly two copies of
            ' each letter.
            Assert.All(k, Sub(z) Assert.Matches("^[Aa]{2}[Bb]{2}[Cc]{2}$", z))
            For Each b In "ABC"
                ' The percentages are formatted with the current culture, so the expected text
                ' matches whatever decimal separator the machine uses.
                Assert.Contains(b & ": " & (75).ToString("0.00") & " %" & vbCrLf &
                    Char.ToLower(b) & ": " & (25).ToString("0.00") & " %" & vbCrLf, p)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub NichtBuchstabenWerdenAusBeidenFeldernEntfernt()
        ' Stripping everything but letters leaves "Aabb" and "aaBB", and the boxes are rewritten
        ' with them; two traits then give the ratio (3:1)^2 = 9:3:3:1.
        Using f = Kreuzen(" A-a 1bb", "aa.B B!")
            Assert.Equal("Aabb", f.txtVater.Text)
            Assert.Equal("aaBB", f.txtMutter.Text)
            Assert.Contains("Verhältnis der Aufspaltung: 9:3:3:1" & vbCrLf, f.txtErgebnis.Text)
        End Using
    End Sub

    ' The two copies of a letter need not stand side by side: each trait is still reported once.
    <Fact>
    Public Sub GetrenntePaareWerdenJeMerkmalAusgewertet()
        Using f = Kreuzen("ABAB", "abab")
            ' A and B each appear once, in order of first occurrence, and the protocol ends with a
            ' blank line.
            Assert.EndsWith("A: " & (75).ToString("0.00") & " %" & vbCrLf & "a: " & (25).ToString("0.00") & " %" & vbCrLf &
                "B: " & (75).ToString("0.00") & " %" & vbCrLf & "b: " & (25).ToString("0.00") & " %" & vbCrLf & vbCrLf, f.txtErgebnis.Text)
        End Using
    End Sub

    <Theory>
    <InlineData("", "", "Fehler: Es wurden keine Merkmale eingegeben!")>
    <InlineData("AABB", "aab", "Fehler: Die beiden Merkmalssequenzen sind unterschiedlich lang!")>
    <InlineData("AAAB", "aabb", "Fehler: Alle Buchstaben müssen zweimal vorkommen (Elter 1)!")>
    <InlineData("AABB", "aaab", "Fehler: Alle Buchstaben müssen zweimal vorkommen (Elter 2)!")>
    <InlineData("AABB", "bbaa", "Fehler: Die beiden Merkmalssequenzen stimmen nicht überein!")>
    Public Sub FalscheEingabenMeldenIhrenFehler(vater As String, mutter As String, fehler As String)
        Using f = Kreuzen(vater, mutter)
            ' Each error replaces the whole result text rather than being prepended to a protocol.
            Assert.Equal(fehler, f.txtErgebnis.Text)
        End Using
    End Sub

    ' One trait skips the Pascal loop; six traits once overflowed while building the sequences.
    <Theory>
    <InlineData("AA", "aa", 4, "3:1")>
    <InlineData("AABBCCDDEEFF", "aabbccddeeff", 4096, "729:243:243:243:243:243:243:81:81:81:81:81:81:81:81:81:81:81:81:81:81:81:27:27:27:27:27:27:27:27:27:27:27:27:27:27:27:27:27:27:27:27:9:9:9:9:9:9:9:9:9:9:9:9:9:9:9:3:3:3:3:3:3:1")>
    Public Sub RandfälleDerMerkmalszahl(vater As String, mutter As String, anzahl As Integer, verhältnis As String)
        ' Six traits give 4^6 = 4096 combinations; the ratio lists 3^k with multiplicities 1, 6,
        ' 15, 20, 15, 6, 1, which is 64 phenotypes.
        Using f = Kreuzen(vater, mutter)
            Dim p = f.txtErgebnis.Text
            Assert.Contains("Anzahl Kombinationen: " & anzahl & vbCrLf, p)
            Assert.Contains("Verhältnis der Aufspaltung: " & verhältnis & vbCrLf, p)
            Assert.Equal(anzahl, Kombinationen(p).Distinct().Count())
        End Using
    End Sub

End Class
