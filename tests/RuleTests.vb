''' <summary>
''' Tests of the rules in Laufbahnkontrolle. Each starts from the admissible plan, changes what the
''' rule looks at, and runs Kontrolle through its button.
''' </summary>
Public Class RuleTests
    Inherits FormTest

    ''' <summary>
    ''' The base constructor has shown Form1 before this runs, so every test starts from the
    ''' admissible plan.
    ''' </summary>
    Public Sub New()
        ZulaessigerPlan()
    End Sub

    <Fact>
    Public Sub LeistungsfaecherAnzahlUndFaechergruppe()
        ' Clearing row 4 leaves row 1 as the only LF.
        Rolle(4, "")
        Assert.Contains("Fehler:  Es müssen zwei oder drei Leistungsfächer gewählt werden!", Kontrolle())
        Rolle(1, "")
        ' Rows 2 and 3 as LF, without row 1, give two LFs outside the required group; adding row 1
        ' back makes three, which brings a hint and a warning instead of an error.
        Rolle(2, "LF")
        Rolle(3, "LF")
        Assert.Contains("Fehler:  Ein Leistungsfach muss aus der Fächergruppe DE, FS, MA, NW sein!", Kontrolle())
        Rolle(1, "LF")
        Dim text = Kontrolle()
        Assert.DoesNotContain("Leistungsfächer gewählt", text)
        Assert.Contains("Hinweis:  Mir/uns ist bekannt, dass bei Wahl eines dritten Leistungsfaches", text)
        Assert.Contains("Warnung:  Das Leistungsfach DE darf später nicht als Leistungsfach gestrichen werden.", text)
    End Sub

    <Fact>
    Public Sub PruefungsfaecherBeiZweiLeistungsfaechern()
        ' A second 3. PF is an error, just as none is.
        Rolle(14, "3. PF")
        Assert.Contains("Fehler:  Es muss genau ein 3. Prüfungsfach gewählt werden.", Kontrolle())
        Rolle(14, "")
        Rolle(13, "")
        Assert.Contains("Fehler:  Es muss genau ein 3. Prüfungsfach gewählt werden.", Kontrolle())
        Rolle(13, "3. PF")
        Rolle(10, "")
        Assert.Contains("Fehler:  Es muss genau ein 4. Prüfungsfach gewählt werden.", Kontrolle())
    End Sub

    <Fact>
    Public Sub PruefungsfaecherBeiDreiLeistungsfaechern()
        ' Row 13 turning from 3. PF into a third LF leaves no 3. PF, which only warns, since that
        ' LF must later take the role.
        Rolle(13, "LF")
        Dim text = Kontrolle()
        Assert.DoesNotContain("Fehler:", text)
        Assert.Contains("Warnung:  Das 3. LF, das am Ende nicht LF wird, muss 3. PF sein.", text)
        Rolle(10, "")
        Assert.Contains("Fehler:  Es muss genau ein 4. Prüfungsfach gewählt werden.", Kontrolle())
        ' With row 10 as 3. PF the missing role becomes 4. PF; then, with 4. PF on row 14 and no
        ' 5. PK, the open role is the 5. PK reference.
        Rolle(10, "3. PF")
        text = Kontrolle()
        Assert.Contains("Warnung:  Das 3. LF, das am Ende nicht LF wird, muss 4. PF sein.", text)
        Assert.DoesNotContain("Fehler:", text)
        Rolle(14, "4. PF")
        Rolle(16, "")
        Assert.Contains("Warnung:  Das 3. LF, das am Ende nicht LF wird, muss Referenzfach der 5. PK sein.", Kontrolle())
    End Sub

    <Fact>
    Public Sub FuenftePruefungskomponenteGegenBll()
        Const entscheidung = "Fehler:  Bei der 5. PK ist eine Entscheidung zwischen BLL und Präsentationsprüfung erforderlich."
        ' Two 5. PK rows are an error, none without BLL needs a decision, and a BLL together with
        ' a 5. PK row needs one again.
        Rolle(14, "5. PK")
        Assert.Contains("Fehler:  Es darf höchstens ein Fach als Referenzfach der 5. PK (Präsentation) ausgewählt werden!", Kontrolle())
        Rolle(14, "")
        Rolle(16, "")
        Assert.Contains(entscheidung, Kontrolle())
        Teil(Of CheckBox)("CheckBox85").Checked = True
        Assert.Contains("Hinweis:  Für die Besondere Lernleistung (BLL) wurde kein Referenzfach ausgewählt!", Kontrolle())
        Teil(Of ComboBox)("ComboBox1").SelectedItem = "CH"
        ' The plan has CH only in semesters 3/4 (boxes 59, 60), while EN on row 4 has all four.
        Assert.Contains("Fehler:  Das Referenzfach der 5. PK (BLL) muss vier Semester lang belegt werden!", Kontrolle())
        Teil(Of ComboBox)("ComboBox1").SelectedItem = "EN"
        Assert.DoesNotContain("Fehler:", Kontrolle())
        Rolle(16, "5. PK")
        Assert.Contains(entscheidung, Kontrolle())
    End Sub

    <Fact>
    Public Sub AufgabenfelderZweiUndDrei()
        Rolle(10, "")
        Rolle(14, "4. PF")
        ' With row 10 emptied, row 14 as 4. PF does not cover the 2nd field; a BLL with GEO as its
        ' reference covers it instead.
        Assert.Contains("Fehler:  Es muss ein PF oder das Referenzfach der 5. PK aus dem 2. Aufgabenfeld gewählt werden!", Kontrolle())
        Rolle(16, "")
        Teil(Of CheckBox)("CheckBox85").Checked = True
        Teil(Of ComboBox)("ComboBox1").SelectedItem = "GEO"
        Assert.DoesNotContain("2. Aufgabenfeld", Kontrolle())
        Rolle(13, "")
        Rolle(14, "")
        Rolle(5, "4. PF")
        Rolle(2, "3. PF")
        Assert.Contains("Fehler:  Es muss ein PF oder das Referenzfach der 5. PK aus dem 3. Aufgabenfeld gewählt werden!", Kontrolle())
    End Sub

    <Fact>
    Public Sub FremdspracheUndNaturwissenschaftVierSemester()
        Rolle(4, "")
        ' Row 4's LF role is removed first, because an LF keeps all four semesters checked; boxes
        ' 15, 16, 19 and 20 drop semesters 3/4 of rows 4 and 5.
        Setzen(False, 15, 16, 19, 20)
        Assert.Contains("Fehler:  Eine Fremdsprache muss vier Semester lang belegt werden!", Kontrolle())
        Rolle(16, "")
        Setzen(False, 63, 64)
        Assert.Contains("Fehler:  Eine Naturwissenschaft muss vier Semester lang belegt werden!", Kontrolle())
        ' Box 53 is row 14, semester 1, and box 60 is row 15, semester 4, so neither row keeps a
        ' full pair 1/2 or 3/4.
        Setzen(False, 53, 60)
        Assert.Contains("Fehler:  Es müssen mindestens zwei Semester Physik oder Chemie (1/2 oder 3/4) belegt werden!", Kontrolle())
    End Sub

    <Fact>
    Public Sub KuenstlerischesFachBrauchtEinPaar()
        ' Row 2 is left with semesters 1 and 3, which is no pair; boxes 31 and 32 then add the
        ' pair 3/4 on row 8.
        Setzen(False, 6)
        Setzen(True, 7)
        Assert.Contains("Fehler:  Ein künstlerisches Fach muss mindestens zwei Semester (1/2 oder 3/4) belegt werden!", Kontrolle())
        Setzen(True, 32)
        Setzen(True, 31)
        Assert.DoesNotContain("künstlerisches", Kontrolle())
    End Sub

    <Fact>
    Public Sub PolitikwissenschaftZuGeschichte()
        ' Boxes 35 and 36 are row 9 in 3/4, and boxes 41 and 42 are row 11 in 1/2.
        Setzen(False, 35, 36)
        Assert.Contains("Hinweis:  Falls Geografie abgewählt wird, muss Politikwissenschaft (3/4) belegt werden!", Kontrolle())
        Setzen(False, 41, 42)
        Assert.Contains("Fehler:  Es müssen zwei Pflichtkurse in Politikwissenschaft (3/4) belegt werden!", Kontrolle())
        Setzen(True, 33, 34, 35, 36)
        Assert.Contains("Hinweis:  Politikwissenschaft (3/4) kann nicht abgewählt werden!", Kontrolle())
    End Sub

    <Fact>
    Public Sub Zusatzangebote()
        ' Box 85 is row 22, whose offer box is still at index 0.
        Setzen(True, 85)
        Assert.Contains("Fehler:  Es wurde kein bestimmtes Zusatzangebot ausgewählt!", Kontrolle())
        f.comboZBoxes(1).SelectedItem = "Zusatzkurs DE"
        f.comboZBoxes(2).SelectedItem = "Zusatzkurs DE"
        Setzen(True, 85, 89)
        Assert.Contains("Fehler:  Es wurde mehrfach dasselbe Zusatzangebot ausgewählt!", Kontrolle())
        f.comboZBoxes(1).SelectedItem = "Zusatzkurs MA (GK)"
        f.comboZBoxes(2).SelectedItem = "Zusatzkurs MA (LK)"
        Setzen(True, 85, 89)
        Dim text = Kontrolle()
        ' Both MA levels give only the level error, not the duplicate one.
        Assert.Contains("Fehler:  Der Zusatzkurs MA wurde auf beiden Niveaustufen (GK und LK) ausgewählt!", text)
        Assert.DoesNotContain("mehrfach", text)
    End Sub

    <Fact>
    Public Sub Stundengrenzen()
        ' Warnings alone, unlike errors, still let the check pass.
        Setzen(False, 60)
        Assert.Contains("Fehler:  Es müssen Kurse im Umfang von 66 Jahreswochenstunden belegt werden!", Kontrolle())
        Setzen(True, 60, 45, 65)
        Dim text = Kontrolle()
        Assert.Contains("Warnung:  Es werden mehr als die erforderlichen Jahreswochenstunden belegt!", text)
        Assert.Contains("Warnung:  Im ersten Semester sind mehr als 36 Wochenstunden geplant!", text)
        Assert.True(f.LKontrolle)
    End Sub
End Class
