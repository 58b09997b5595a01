''' <summary>
''' One test for each job of the program, driven through Form1 and Form2 as a user drives them.
''' </summary>
Public Class JobTests
    Inherits FormTest

    ''' <summary>
    ''' Right after the constructor, the shown form must be the one that My.Forms hands out as
    ''' Form1, because Form2 reads its data through that default instance.
    ''' </summary>
    <Fact>
    Public Sub StartZeigtPflichtkurseUndStunden()
        Assert.True(f.Visible)
        Assert.Same(f, Formulare.Form1)
        PruefeStartzustand()
    End Sub

    <Fact>
    Public Sub LeistungsfachBelegtAlleSemesterUndRechnetNeu()
        ' A role of LF on row 4 checks boxes 13 to 16, which is row 4 in every semester, since
        ' Form2 maps row i and semester s to box 4*(i-1)+s.
        Rolle(4, "LF")
        Assert.True({13, 14, 15, 16}.All(Function(b) f.checkBoxes(b).Checked))
        Assert.Equal(10.0, Val(f.textBoxes(4).Text))
        ' Each semester gains 5 weekly hours, and JWS is half the sum over the four semesters: the
        ' start state gives (8+8+11+11)/2 = 19, and with 13+13+16+16 = 58 the total is 29,
        ' matching row 4's 10 JWS.
        Assert.Equal({"13", "13", "16", "16"}, {1, 2, 3, 4}.Select(Function(s) Teil(Of Label)("Label" & s & "SemWh").Text))
        Assert.Equal(29.0, Val(Teil(Of TextBox)("TextBoxSum").Text))
    End Sub

    <Fact>
    Public Sub SemesterPflichtkursBleibtUndEnsembleSperrtPartner()
        ' Unchecking a mandatory box has no effect.
        Setzen(False, 1)
        Assert.True(f.checkBoxes(1).Checked)
        ' Box 77 is row 20, semester 1, and checking it must disable box 79, the partner box.
        Setzen(True, 77)
        Assert.False(f.checkBoxes(79).Enabled)
        Assert.True(f.checkBoxes(80).Enabled)
        ' Row 20 gets 1.5 JWS: semester 1 goes from 8 to 11, which is 3 weekly hours, and 3 / 2 =
        ' 1.5, so the total becomes 19 + 1.5 = 20.5.
        Assert.Equal(1.5, Val(f.textBoxes(20).Text))
        Assert.Equal("11", Teil(Of Label)("Label1SemWh").Text)
        Assert.Equal(20.5, Val(Teil(Of TextBox)("TextBoxSum").Text))
        Setzen(False, 77)
        Assert.True(f.checkBoxes(79).Enabled)
    End Sub

    <Fact>
    Public Sub ZusatzangebotMaZeigtSemesterDreiUndVier()
        ' Boxes 85 to 88 are row 22, which Form2 names from comboZBoxes(1).
        f.comboZBoxes(1).SelectedItem = "Zusatzkurs MA (GK)"
        Assert.True(f.checkBoxes(87).Visible And f.checkBoxes(88).Visible)
        Setzen(True, 85, 86, 87, 88)
        Assert.Equal(6.0, Val(f.textBoxes(22).Text))
        ' With the DE offer only semesters 1 and 2 remain, so boxes 87 and 88 are hidden and
        ' cleared and row 22 drops from 6 to 3 JWS.
        f.comboZBoxes(1).SelectedItem = "Zusatzkurs DE"
        Assert.False(f.checkBoxes(87).Visible Or f.checkBoxes(87).Checked Or f.checkBoxes(88).Checked)
        Assert.Equal(3.0, Val(f.textBoxes(22).Text))
        ' Index 0 means no offer; the boxes clear and the total returns to the start value of 19.
        f.comboZBoxes(1).SelectedIndex = 0
        Assert.False(f.checkBoxes(85).Checked Or f.checkBoxes(86).Checked)
        Assert.Equal(19.0, Val(Teil(Of TextBox)("TextBoxSum").Text))
    End Sub

    <Fact>
    Public Sub BllSchaltetReferenzfachFrei()
        Dim fach = Teil(Of ComboBox)("ComboBox1")
        ' The reference subject of the BLL can only be chosen while CheckBox85 is checked, and
        ' unchecking it empties the choice as well.
        Teil(Of CheckBox)("CheckBox85").Checked = True
        Assert.True(fach.Enabled)
        fach.SelectedItem = "EN"
        Teil(Of CheckBox)("CheckBox85").Checked = False
        Assert.Equal("", fach.Text)
        Assert.False(fach.Enabled)
    End Sub

    <Fact>
    Public Sub KontrolleLaesstZulaessigenPlanZu()
        ZulaessigerPlan()
        Assert.Equal(66.0, Val(Teil(Of TextBox)("TextBoxSum").Text))
        ' A plan without errors adds no "Fehler:" line to TextBoxLError and opens a single message
        ' box, and the control flag is set.
        Assert.DoesNotContain("Fehler:", Kontrolle())
        Assert.Equal({"Die Laufbahnplanung ist zulässig."}, Meldungen)
        Assert.True(f.LKontrolle)
        ' Any further box change after the check clears the flag again, so printing needs a new
        ' check.
        Setzen(True, 45)
        Assert.False(f.LKontrolle)
    End Sub

    <Fact>
    Public Sub KontrolleWeistStartplanZurueck()
        ' For a failing plan the error is written to TextBoxLError only, without a message box.
        Assert.Contains("Fehler:  Es müssen zwei oder drei Leistungsfächer gewählt werden!", Kontrolle())
        Assert.Empty(Meldungen)
        Assert.False(f.LKontrolle)
    End Sub

    <Fact>
    Public Sub EingabenLoeschenStelltStartzustandHer()
        ZulaessigerPlan()
        Setzen(True, 77)
        Teil(Of CheckBox)("CheckBox85").Checked = True
        Teil(Of ComboBox)("ComboBox1").SelectedItem = "GE"
        f.comboZBoxes(2).SelectedItem = "Zusatzkurs MA (LK)"
        Setzen(True, 89, 90, 91, 92)
        Kontrolle()
        ' ButtonLClear must undo every kind of input set above, including the error text and the
        ' partner box that row 20 had disabled.
        Klick("ButtonLClear")
        Assert.Equal("", Teil(Of TextBox)("TextBoxLError").Text)
        Assert.True(f.checkBoxes(79).Enabled)
        PruefeStartzustand()
    End Sub

    <Fact>
    Public Sub DruckNurNachKontrolleUndMitDaten()
        ' Printing is guarded in order: first the control check, then the personal data; only when
        ' both pass does Form2 open, without any message.
        Klick("ButtonLDruck")
        Assert.Equal({"Bitte überprüfen Sie Ihre Planung zunächst mit dem Kontrollknopf!"}, Meldungen)
        ZulaessigerPlan()
        Kontrolle()
        Klick("ButtonLDruck")
        Assert.Equal({"Bitte geben Sie Ihre Daten (Name, Vorname, Klasse) ein!"}, Meldungen)
        Teil(Of TextBox)("TextBoxNam").Text = "Mustermann"
        Teil(Of TextBox)("TextBoxVor").Text = "Erika"
        Teil(Of TextBox)("TextBoxKla").Text = "11b"
        Klick("ButtonLDruck")
        Assert.Empty(Meldungen)
        Application.DoEvents()
        Dim druck As Form = Formulare.Form2
        Assert.True(druck.Visible)

        ' The default printer is expected to write its output as a PDF file into the PDF folder
        ' under HOME.
        Dim ordner = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        ' Files written from one second before the click onward are counted as this run's output.
        Dim beginn = Date.Now.AddSeconds(-1)
        CType(druck.Controls.Find("ButtonDrucken", True)(0), Button).PerformClick()
        Dim text = ""
        ' The output is polled once a second for up to 60 seconds until its text holds the entered
        ' name.
        For versuch = 1 To 60
            Threading.Thread.Sleep(1000)
            For Each pdf In If(IO.Directory.Exists(ordner), IO.Directory.GetFiles(ordner, "*.pdf"), {})
                If IO.File.GetLastWriteTime(pdf) >= beginn Then
                    ' With -layout and "-" as the output file, pdftotext writes to standard output
                    ' and keeps the column layout, so the row patterns below can match.
                    Dim leser = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    text = leser.StandardOutput.ReadToEnd()
                    leser.WaitForExit()
                End If
            Next
            If text.Contains("Mustermann") Then Exit For
        Next
        Assert.Contains("Name: Mustermann, Vorname: Erika, Klasse: 11b", text)
        ' A row shows the subject, its role, one X or - per semester and the JWS, as padded in
        ' Form2's BeginPrint.
        Assert.Matches("EN +LF +X +X +X +X +10", text)
        Assert.Matches("GEO +X +X +X +X +6", text)
        Assert.Matches("MU +X +X +- +- +3", text)
        Assert.Contains("Jahreswochenstunden gesamt: 66", text)

        ' A second print run with the same Form2 must list the changed first name, which holds
        ' only if BeginPrint rebuilt zeilen on that instance.
        Teil(Of TextBox)("TextBoxVor").Text = "Erik"
        Kontrolle()
        Klick("ButtonLDruck")
        Application.DoEvents()
        Assert.Contains("Name: Mustermann, Vorname: Erik, Klasse: 11b", CType(druck.GetType().GetField("zeilen", Versteckt).GetValue(druck), List(Of String)))
    End Sub
End Class
