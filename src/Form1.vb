' Builds a course-planning grid at run time and checks it against a set of rules. The constructor
' places 26 subject rows on Panel1, each with a role combo (comboBoxes), four semester boxes
' (checkBoxes, where box (r-1)*4+s is semester s of row r) and an annual-hours box (textBoxes),
' plus extra-offer selectors whose selector z labels row 21+z. CBChanged, COChanged, COZChanged
' and the ComboBox1 handler run Neuberechnung, which turns ticked semesters into annual hours per
' row, weekly hours per semester and a grand total, and each of them clears LKontrolle.
' Laufbahnkontrolle reads those totals and the combos, appends Fehler, Warnung and Hinweis lines
' to TextBoxLError, and sets LKontrolle to True when it counted no error, which the print button
' requires before opening Form2.
Option Explicit On

Public Class Form1
    ''' <summary>
    ''' Set to True by Laufbahnkontrolle when it counted no error; each edit handler in this form
    ''' resets it to False, and ButtonLDruck_Click refuses to print while it is False.
    ''' </summary>
    Public LKontrolle As Boolean
    ''' <summary>
    ''' Role selector per subject row, 1-based: ReDim makes slots 0 to anzahlCo, slot 0 is never
    ''' filled, and rows 19 and up are created but hidden.
    ''' </summary>
    Public comboBoxes() As ComboBox = Nothing
    ''' <summary>
    ''' Row count for comboBoxes and textBoxes; checkBoxes needs four boxes per row, which anzahlCh
    ''' holds as its own literal (104 = 4 * 26), so the two must change together.
    ''' </summary>
    Public anzahlCo As Integer = 26
    ''' <summary>
    ''' Semester boxes, four per row and 1-based: row 13 owns boxes 49 to 52, and slot 0 stays
    ''' empty.
    ''' </summary>
    Public checkBoxes() As CheckBox = Nothing
    Public anzahlCh As Integer = 104
    ''' <summary>
    ''' Annual-hours display per row, written by Neuberechnung and read back with Val by the sum and
    ''' by Laufbahnkontrolle; a value of 6 there stands for four semesters of a row without LF.
    ''' </summary>
    Public textBoxes() As TextBox = Nothing
    ''' <summary>
    ''' Extra-offer selectors 1 to 5; selector z labels row 21+z, whose boxes are 84+(z-1)*4+1 to +4
    ''' and whose total is textBoxes(21+z).
    ''' </summary>
    Public comboZBoxes() As ComboBox = Nothing
    Public myfont As Object = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Regular, GraphicsUnit.Point)
    Public mysizeCombo As Object = New Size(53, 21)
    Public mysizeZCombo As Object = New Size(122, 21)
    Public mysizeCheck As Object = New Size(20, 20)
    Public mysizeText As Object = New Size(44, 22)
    Public pagecounter As Integer

    ''' <summary>
    ''' Creates the dynamic controls in four passes, each filling one array before adding it to
    ''' Panel1. Starting states such as forced ticks and placeholder selections are set before
    ''' AddHandler, so none of CBChanged, COChanged or COZChanged runs while the arrays are only
    ''' partly built; those handlers index across whole arrays.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ReDim comboBoxes(anzahlCo)
        Dim x, y As Integer
        Dim i As Integer
        For i = 1 To anzahlCo
            ' Rows are 22 px apart with a 6 px gap before rows 9, 13, 18 and 19: for row 13,
            ' (i-1)=12 gives 1-0+1+0+0=2 gaps, so y=48+264+12=324. Row 17 gets no gap because the
            ' /16 term cancels the second /8 step.
            y = 48 + (i - 1) * 22 + 6 * (Int((i - 1) / 8) - Int((i - 1) / 16) + Int((i - 1) / 12) + Int((i - 1) / 17) + Int((i - 1) / 18))
            comboBoxes(i) = New ComboBox()
            comboBoxes(i).Location = New Point(357, y)
            comboBoxes(i).Size = mysizeCombo
            comboBoxes(i).DropDownStyle = ComboBoxStyle.DropDownList
            comboBoxes(i).Items.Add("")
            ' The item lists set which roles a row may take: LF for rows 1-5 and 9-16, 3. PF for
            ' 1-7 and 9-16, 4. PF for those plus 17 and 18, 5. PK for 1-18. Row 8 gets only the
            ' empty item and 5. PK, rows 19 and up only the empty item.
            Select Case i
                Case 1 To 5, 9 To 16
                    comboBoxes(i).Items.Add("LF")
            End Select
            Select Case i
                Case 1 To 7, 9 To 16
                    comboBoxes(i).Items.Add("3. PF")
            End Select
            Select Case i
                Case 1 To 7, 9 To 18
                    comboBoxes(i).Items.Add("4. PF")
            End Select
            Select Case i
                Case 1 To 18
                    comboBoxes(i).Items.Add("5. PK")
            End Select
            ' Hidden combos keep rows 19 and up without a role, but Neuberechnung still counts
            ' their ticked boxes.
            Select Case i
                Case 19 To anzahlCo
                    comboBoxes(i).Visible = False
            End Select
            ' Every selection change goes to COChanged, which rescans all rows rather than only
            ' the sender.
            AddHandler comboBoxes(i).SelectedIndexChanged, AddressOf COChanged
        Next
        Panel1.Controls.AddRange(comboBoxes)

        ReDim checkBoxes(anzahlCh)
        Dim j As Integer
        For j = 1 To anzahlCh
            ' Column from (j-1) Mod 4, row from Int((j-1)/4), so box 49 is column 0 of the
            ' thirteenth row at x=445.
            x = 445 + ((j - 1) Mod 4) * 45
            ' Same row pitch as the combos but with gaps before rows 9, 13, 18 and 20: box 49 gets
            ' 1-0+1+0+0-0=2 gaps, y=50+264+12=326, two pixels below row 13's combo at 324.
            y = 50 + Int((j - 1) / 4) * 22 + 6 * (Int((j - 1) / 32) - Int((j - 1) / 64) + Int((j - 1) / 48) + Int((j - 1) / 68) + Int((j - 1) / 76) - 2 * Int((j - 1) / 96))
            checkBoxes(j) = New CheckBox()
            checkBoxes(j).Location = New Point(x, y)
            checkBoxes(j).Size = mysizeCheck
            ' Boxes 1-4 (row 1), 39-40 (row 10, semesters 3 and 4), 49-52 (row 13) and 69-72 (row
            ' 18) start ticked; CBChanged and ButtonLClear_Click repeat this list to keep them
            ' ticked, so all three lists must match.
            Select Case j
                Case 1, 2, 3, 4, 39, 40, 49, 50, 51, 52, 69, 70, 71, 72 'Muss ausgewaehlt sein
                    checkBoxes(j).Checked = True
            End Select
            ' Hides semesters 3 and 4 of rows 22 to 25 and all of row 26; COZChanged shows the 3/4
            ' pair of an extra row again when its selector names a maths course.
            Select Case j
                Case 87, 88, 91, 92, 95, 96, 99, 100, 101, 102, 103, 104
                    checkBoxes(j).Visible = False
            End Select
            AddHandler checkBoxes(j).CheckedChanged, AddressOf CBChanged
        Next
        Panel1.Controls.AddRange(checkBoxes)

        ReDim textBoxes(anzahlCo)
        Dim l As Integer
        For l = 1 To anzahlCo
            ' Same gaps as the boxes (before rows 9, 13, 18 and 20), so each total sits level with
            ' its row: row 13 gives y=48+264+12=324.
            y = 48 + (l - 1) * 22 + 6 * (Int((l - 1) / 8) - Int((l - 1) / 16) + Int((l - 1) / 12) + Int((l - 1) / 17) + Int((l - 1) / 19) - 2 * Int((l - 1) / 24))
            textBoxes(l) = New TextBox()
            textBoxes(l).Location = New Point(625, y)
            textBoxes(l).Size = mysizeText
            textBoxes(l).Enabled = False
            textBoxes(l).BackColor = Color.White
            textBoxes(l).TextAlign = HorizontalAlignment.Center
            textBoxes(l).Font = myfont
            ' Starting texts equal what Neuberechnung yields for the forced boxes: 6 for four
            ' non-LF semesters (rows 1 and 13), 3 for two (row 10) and 4 for row 18 without a
            ' role.
            Select Case l
                Case 1, 13
                    textBoxes(l).Text = "6"
                Case 26
                    textBoxes(l).Visible = False
                Case 10
                    textBoxes(l).Text = "3"
                Case 18
                    textBoxes(l).Text = "4"
                Case Else
                    textBoxes(l).Text = "0"
            End Select
        Next
        Panel1.Controls.AddRange(textBoxes)

        ' All selectors share one item list with the placeholder at index 0; Laufbahnkontrolle
        ' compares SelectedIndex values to find duplicates, so the item order matters.
        ReDim comboZBoxes(5)
        Dim m As Integer
        For m = 1 To 5
            comboZBoxes(m) = New ComboBox()
            comboZBoxes(m).Location = New Point(244, 535 + (m - 1) * 22)
            comboZBoxes(m).Size = mysizeZCombo
            comboZBoxes(m).DropDownStyle = ComboBoxStyle.DropDownList
            comboZBoxes(m).Items.Add("Zusatzangebote")
            comboZBoxes(m).Items.Add("Zusatzkurs DE")
            comboZBoxes(m).Items.Add("Zusatzkurs EN")
            comboZBoxes(m).Items.Add("Zusatzkurs FR")
            comboZBoxes(m).Items.Add("Zusatzkurs MA (GK)")
            comboZBoxes(m).Items.Add("Zusatzkurs MA (LK)")
            comboZBoxes(m).Items.Add("Zusatzkurs BI")
            comboZBoxes(m).Items.Add("Seminarkurs EN")
            comboZBoxes(m).Items.Add("Studium und Beruf")
            ' The placeholder is chosen before AddHandler, so COZChanged does not fire during
            ' construction.
            comboZBoxes(m).SelectedIndex = 0
            ' Only the first four selectors are shown, matching row 26 whose four boxes are all
            ' hidden.
            If m = 5 Then
                comboZBoxes(m).Visible = False
            End If
            AddHandler comboZBoxes(m).SelectedIndexChanged, AddressOf COZChanged
        Next
        Panel1.Controls.AddRange(comboZBoxes)
    End Sub

    ''' <summary>
    ''' Selecting the whole name on click lets the prompt text be overwritten by typing;
    ''' ButtonLDruck_Click rejects that prompt text as a name.
    ''' </summary>
    Private Sub TextBoxNam_Click(sender As Object, e As EventArgs) Handles TextBoxNam.Click
        TextBoxNam.SelectAll()
    End Sub

    ''' <summary>
    ''' Rescans all boxes on any tick change rather than only the sender, re-forcing the mandatory
    ''' ticks and pairing semester boxes within rows 20 and 21, then recomputes the totals.
    ''' </summary>
    Private Sub CBChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        For i = 1 To anzahlCh
            Select Case (i)
                ' Re-ticking a box the user just cleared raises CheckedChanged again, so CBChanged
                ' runs once nested; setting a box that is already ticked raises nothing.
                Case 1, 2, 3, 4, 39, 40, 49, 50, 51, 52, 69, 70, 71, 72 'Muss ausgewaehlt sein
                    checkBoxes(i).Checked = True
                ' Within row 20 (boxes 77-80) a ticked semester 1 disables semester 3 and the
                ' reverse, and semester 2 blocks semester 4 the same way; row 21 (81-84) repeats
                ' this. Disabling stops clicks but does not untick the other box.
                Case 77            'Musik (Ensemble) kann eingebracht 0-1
                    If checkBoxes(i).Checked Then
                        checkBoxes(79).Enabled = False
                    Else
                        checkBoxes(79).Enabled = True
                    End If
                Case 78            '                               0-2
                    If checkBoxes(i).Checked Then
                        checkBoxes(80).Enabled = False
                    Else
                        checkBoxes(80).Enabled = True
                    End If
                Case 79            '                               0-1
                    If checkBoxes(i).Checked Then
                        checkBoxes(77).Enabled = False
                    Else
                        checkBoxes(77).Enabled = True
                    End If
                Case 80            '                               0-2
                    If checkBoxes(i).Checked Then
                        checkBoxes(78).Enabled = False
                    Else
                        checkBoxes(78).Enabled = True
                    End If
                Case 81            'Seminarkurs                    0-1
                    If checkBoxes(i).Checked Then
                        checkBoxes(83).Enabled = False
                    Else
                        checkBoxes(83).Enabled = True
                    End If
                Case 82            '                               0-2
                    If checkBoxes(i).Checked Then
                        checkBoxes(84).Enabled = False
                    Else
                        checkBoxes(84).Enabled = True
                    End If
                Case 83            '                               0-1
                    If checkBoxes(i).Checked Then
                        checkBoxes(81).Enabled = False
                    Else
                        checkBoxes(81).Enabled = True
                    End If
                Case 84            '                               0-2
                    If checkBoxes(i).Checked Then
                        checkBoxes(82).Enabled = False
                    Else
                        checkBoxes(82).Enabled = True
                    End If
            End Select
        Next

        ' Totals are recomputed after the enable states are set; clearing LKontrolle afterwards
        ' means the changed plan needs a new check before printing.
        Call Neuberechnung()
        LKontrolle = False
    End Sub
    ''' <summary>
    ''' Ticks all four semesters of every row that has any role; each tick that changes raises
    ''' CBChanged, which recomputes, and the final Neuberechnung covers the case where no tick
    ''' changed. Clearing a role does not untick its boxes.
    ''' </summary>
    Private Sub COChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer, j As Integer
        For i = 1 To anzahlCo
            ' SelectedItem is Nothing for a combo never set, and VB compares Nothing as equal to
            ' an empty string, so such a row counts as having no role.
            If comboBoxes(i).SelectedItem <> "" Then
                For j = 1 To 4
                    checkBoxes((i - 1) * 4 + j).Checked = True
                Next
            End If
        Next
        Call Neuberechnung()
        LKontrolle = False
    End Sub
    ''' <summary>
    ''' Keeps the boxes of extra rows 22 to 26 in step with their selectors, then recomputes the
    ''' totals.
    ''' </summary>
    Private Sub COZChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        For i = 1 To 5
            ' The placeholder unticks semesters 1 and 2; its text also takes the Else branch
            ' below, which clears and hides semesters 3 and 4, so all four boxes end up clear.
            If comboZBoxes(i).SelectedIndex = 0 Then
                checkBoxes(84 + (i - 1) * 4 + 1).Checked = False
                checkBoxes(84 + (i - 1) * 4 + 2).Checked = False
            End If
            ' Only the two maths texts make boxes 3 and 4 of row 21+i visible; for example
            ' selector 2 set to Zusatzkurs MA (LK) shows boxes 91 and 92.
            If comboZBoxes(i).Text = "Zusatzkurs MA (GK)" Or comboZBoxes(i).Text = "Zusatzkurs MA (LK)" Then
                checkBoxes(84 + (i - 1) * 4 + 3).Visible = True
                checkBoxes(84 + (i - 1) * 4 + 4).Visible = True
            Else
                ' Unticking before hiding keeps hidden boxes out of the totals, since
                ' Neuberechnung counts a ticked box whether or not it is visible.
                checkBoxes(84 + (i - 1) * 4 + 3).Checked = False
                checkBoxes(84 + (i - 1) * 4 + 4).Checked = False
                checkBoxes(84 + (i - 1) * 4 + 3).Visible = False
                checkBoxes(84 + (i - 1) * 4 + 4).Visible = False
            End If
        Next
        Call Neuberechnung()
        LKontrolle = False
    End Sub
    ''' <summary>
    ''' Derives each row's annual hours from its ticked semesters and its role, adds weekly hours
    ''' per semester column, writes both to the display and then sums the row texts into TextBoxSum.
    ''' It reads only controls, so it can run any time after construction.
    ''' </summary>
    Private Sub Neuberechnung()
        Dim jws As Double
        Dim i, j As Integer
        ' Dim (4) gives five slots; only 0 to 3 are used, slot j holding the weekly hours of
        ' semester column j+1.
        Dim SumSemNachWo(4) As Integer
        For j = 0 To 3
            SumSemNachWo(j) = 0
        Next
        For i = 1 To anzahlCo
            ' Row 18 uses a fixed value regardless of its boxes, row 19 counts one hour per
            ' semester, and every other row 1.5, or 2.5 as LF, per ticked semester.
            If i <> 18 And i <> 19 Then
                If comboBoxes(i).Text = "LF" Then
                    ' CInt(True) is -1, so the negative factors give positive values: an LF row
                    ' with four ticks yields -2.5 * -4 = 10 annual hours and 5 weekly hours in
                    ' each semester; a row without LF yields 6 and 3.
                    jws = -2.5 * (CInt(checkBoxes(4 * i - 3).Checked) + CInt(checkBoxes(4 * i - 2).Checked) + CInt(checkBoxes(4 * i - 1).Checked) + CInt(checkBoxes(4 * i).Checked))
                    For j = 0 To 3
                        SumSemNachWo(j) += -5 * CInt(checkBoxes(4 * i - 3 + j).Checked)
                    Next
                Else
                    jws = -1.5 * (CInt(checkBoxes(4 * i - 3).Checked) + CInt(checkBoxes(4 * i - 2).Checked) + CInt(checkBoxes(4 * i - 1).Checked) + CInt(checkBoxes(4 * i).Checked))
                    For j = 0 To 3
                        SumSemNachWo(j) += -3 * CInt(checkBoxes(4 * i - 3 + j).Checked)
                    Next
                End If
            ElseIf i = 18 Then
                ' Row 18 is worth 4 without a role and 7 with any role, and adds 2 weekly hours
                ' each semester plus 3 more in semesters 3 and 4 when a role is set.
                If comboBoxes(18).Text = "" Then
                    jws = 4
                Else
                    jws = 7
                End If
                For j = 0 To 3
                    SumSemNachWo(j) += 2
                    If j > 1 And comboBoxes(18).Text <> "" Then
                        SumSemNachWo(j) += 3
                    End If
                Next
            Else
                ' Row 19 gives one annual hour and two weekly hours per ticked semester, so two
                ' ticks show 2.
                jws = -1 * (CInt(checkBoxes(4 * i - 3).Checked) + CInt(checkBoxes(4 * i - 2).Checked) + CInt(checkBoxes(4 * i - 1).Checked) + CInt(checkBoxes(4 * i).Checked))
                For j = 0 To 3
                    SumSemNachWo(j) += -2 * CInt(checkBoxes(4 * i - 3 + j).Checked)
                Next
            End If
            ' Str puts a leading space before non-negative numbers and uses a period as decimal
            ' separator, which Val reads back, so " 4.5" sums as 4.5.
            textBoxes(i).Text = Str(jws)
        Next
        ' The integer sums become label texts by implicit conversion; Laufbahnkontrolle reads them
        ' back with Val for the 36-hour limit.
        Label1SemWh.Text = SumSemNachWo(0)
        Label2SemWh.Text = SumSemNachWo(1)
        Label3SemWh.Text = SumSemNachWo(2)
        Label4SemWh.Text = SumSemNachWo(3)

        Dim summ As Double
        summ = 0.0
        Dim i1 As Integer
        ' The grand total is taken from the texts just written, so it covers all 26 rows; the
        ' starting layout sums to 6+6+3+4=19.
        For i1 = 1 To anzahlCo
            summ = summ + Val(textBoxes(i1).Text)
        Next
        TextBoxSum.Text = Str(summ)
    End Sub

    ''' <summary>
    ''' Unticking the BLL box clears and disables the reference-subject combo, so later checks see
    ''' an empty ComboBox1.Text; Neuberechnung reads neither control, so no recomputation is needed
    ''' here.
    ''' </summary>
    Private Sub CheckBox85_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox85.CheckedChanged
        If CheckBox85.Checked = False Then
            ComboBox1.Text = ""
            ComboBox1.Enabled = False
        Else
            ComboBox1.Enabled = True
        End If
        LKontrolle = False
    End Sub
    ''' <summary>
    ''' The BLL subject feeds no totals, but the handler still recomputes and clears LKontrolle so a
    ''' changed choice needs a new check.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Call Neuberechnung()
        LKontrolle = False
    End Sub


    ''' <summary>
    ''' Returns the grid to its starting state; the name, first-name and class fields are left as
    ''' they are.
    ''' </summary>
    Private Sub ButtonLClear_Click(sender As Object, e As EventArgs) Handles ButtonLClear.Click
        TextBoxLError.Text = ""
        Dim i As Integer
        For i = 1 To anzahlCo
            ' Roles are cleared before boxes because each role change fires COChanged, which
            ' re-ticks rows that still have a role; clearing the boxes first would let them be
            ' ticked again.
            comboBoxes(i).SelectedItem = ""
        Next
        For i = 1 To anzahlCh
            ' The forced boxes are skipped, since unticking them would only make CBChanged tick
            ' them again.
            Select Case (i)
                Case 1, 2, 3, 4, 39, 40, 49, 50, 51, 52, 69, 70, 71, 72 'Muss ausgewaehlt sein
                Case Else
                    checkBoxes(i).Checked = False
            End Select
        Next
        ' This raises CheckBox85_CheckedChanged only if the box was ticked, which then clears the
        ' BLL subject.
        CheckBox85.Checked = False
        For i = 1 To 5
            ' Each selector that changes back to the placeholder fires COZChanged, which hides the
            ' maths-only boxes again.
            comboZBoxes(i).SelectedIndex = 0
        Next
        LKontrolle = False
    End Sub
    ''' <summary>
    ''' The check's outcome is kept only in LKontrolle and in the lines written to TextBoxLError.
    ''' </summary>
    Private Sub ButtonLControl_Click(sender As Object, e As EventArgs) Handles ButtonLControl.Click
        Call Laufbahnkontrolle()
    End Sub
    Private Sub ButtonLDruck_Click(sender As Object, e As EventArgs) Handles ButtonLDruck.Click
        ' Printing needs a passing check since the last change, plus a name that isn't the prompt
        ' text, a first name and a class.
        If LKontrolle = True Then
            If TextBoxNam.Text <> "Bitte Namen eingeben!" And TextBoxNam.Text <> "" And TextBoxVor.Text <> "" And TextBoxKla.Text <> "" Then
                Form2.Show()
                ' Show() leaves an open Form2 as it is, so its preview is drawn again from the current plan.
                Form2.PrintPreviewControl1.InvalidatePreview()
            Else
                MsgBox("Bitte geben Sie Ihre Daten (Name, Vorname, Klasse) ein!", MsgBoxStyle.Exclamation, "Achtung!")
            End If
        Else
            MsgBox("Bitte überprüfen Sie Ihre Planung zunächst mit dem Kontrollknopf!", MsgBoxStyle.Exclamation, "Achtung!")
        End If
    End Sub

    ''' <summary>
    ''' Checks the plan in a fixed sequence of rules, appending one line per finding; only Fehler
    ''' lines raise fehler, while Warnung and Hinweis lines do not block. Some steps also edit the
    ''' plan (re-ticking rows with roles, resetting empty selectors), and the hour checks read
    ''' totals that these edits recompute through the handlers.
    ''' </summary>
    Private Sub Laufbahnkontrolle()
        ' These counters have no initializer; VB sets local Integers to 0 on each call, and the
        ' extra-offer tally further down relies on that.
        Dim anzEN, anzGEO, anzZK, anzZA, anzMA, anzSemEN, anzSemGEO, anzZLF As Integer
        LKontrolle = False
        Dim art, meldung As String
        Dim fehler As Integer = 0
        ' Every message is appended after a line break, so the text starts with an empty line; a
        ' box still empty after all checks means no finding of any kind.
        TextBoxLError.Text = ""
        Dim anzahl As Integer = 0
        Dim anzLF As Integer = 0
        Dim anz3PF As Integer = 0
        Dim anz4PF As Integer = 0
        Dim anzMAZ As Integer = 0
        Dim liste As List(Of Integer)

        ' Counts LF roles over all rows; only rows 1-5 and 9-16 offer LF.
        For t As Integer = 1 To anzahlCo
            If comboBoxes(t).SelectedItem = "LF" Then
                anzLF += 1
            End If
        Next
        ' Three LF only adds a note here, but it also switches on the anzLF = 3 branches further
        ' down.
        If anzLF = 3 Then
            art = "Hinweis:"
            meldung = "Mir/uns ist bekannt, dass bei Wahl eines dritten Leistungsfaches alle drei Leistungsfächer vier Semester lang zu belegen sind. Die vorzeitige Abwahl eines nicht für das Abitur ausgewählten Leistungsfaches ist nicht möglich."
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' Any count other than two or three is an error, zero included.
        If anzLF <> 2 AndAlso anzLF <> 3 Then
            art = "Fehler:"
            meldung = "Es müssen zwei oder drei Leistungsfächer gewählt werden!"
            fehler += 1
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            anzLF = 1000
        End If
        ' At least one LF must be among rows 1, 4, 5, 13, 14, 15 and 16, which the warnings below
        ' name DE, EN, FR, MA, PH, CH and BI.
        If comboBoxes(1).Text <> "LF" AndAlso comboBoxes(4).Text <> "LF" AndAlso comboBoxes(5).Text <> "LF" AndAlso comboBoxes(13).Text <> "LF" AndAlso comboBoxes(14).Text <> "LF" AndAlso comboBoxes(15).Text <> "LF" AndAlso comboBoxes(16).Text <> "LF" Then
            art = "Fehler:"
            meldung = "Ein Leistungsfach muss aus der Fächergruppe DE, FS, MA, NW sein!"
            fehler += 1
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' With three LF, a warning names the subject when exactly one of those seven rows is LF;
        ' with two or more of them as LF none of these blocks fires.
        If anzLF = 3 Then
            If comboBoxes(1).Text = "LF" AndAlso comboBoxes(4).Text <> "LF" AndAlso comboBoxes(5).Text <> "LF" AndAlso comboBoxes(13).Text <> "LF" AndAlso comboBoxes(14).Text <> "LF" AndAlso comboBoxes(15).Text <> "LF" AndAlso comboBoxes(16).Text <> "LF" Then
                art = "Warnung:"
                meldung = "Das Leistungsfach DE darf später nicht als Leistungsfach gestrichen werden."
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            End If
            If comboBoxes(1).Text <> "LF" AndAlso comboBoxes(4).Text = "LF" AndAlso comboBoxes(5).Text <> "LF" AndAlso comboBoxes(13).Text <> "LF" AndAlso comboBoxes(14).Text <> "LF" AndAlso comboBoxes(15).Text <> "LF" AndAlso comboBoxes(16).Text <> "LF" Then
                art = "Warnung:"
                meldung = "Das Leistungsfach EN darf später nicht als Leistungsfach gestrichen werden."
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            End If
            If comboBoxes(1).Text <> "LF" AndAlso comboBoxes(4).Text <> "LF" AndAlso comboBoxes(5).Text = "LF" AndAlso comboBoxes(13).Text <> "LF" AndAlso comboBoxes(14).Text <> "LF" AndAlso comboBoxes(15).Text <> "LF" AndAlso comboBoxes(16).Text <> "LF" Then
                art = "Warnung:"
                meldung = "Das Leistungsfach FR darf später nicht als Leistungsfach gestrichen werden."
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            End If
            If comboBoxes(1).Text <> "LF" AndAlso comboBoxes(4).Text <> "LF" AndAlso comboBoxes(5).Text <> "LF" AndAlso comboBoxes(13).Text = "LF" AndAlso comboBoxes(14).Text <> "LF" AndAlso comboBoxes(15).Text <> "LF" AndAlso comboBoxes(16).Text <> "LF" Then
                art = "Warnung:"
                meldung = "Das Leistungsfach MA darf später nicht als Leistungsfach gestrichen werden."
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            End If
            If comboBoxes(1).Text <> "LF" AndAlso comboBoxes(4).Text <> "LF" AndAlso comboBoxes(5).Text <> "LF" AndAlso comboBoxes(13).Text <> "LF" AndAlso comboBoxes(14).Text = "LF" AndAlso comboBoxes(15).Text <> "LF" AndAlso comboBoxes(16).Text <> "LF" Then
                art = "Warnung:"
                meldung = "Das Leistungsfach PH darf später nicht als Leistungsfach gestrichen werden."
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            End If
            If comboBoxes(1).Text <> "LF" AndAlso comboBoxes(4).Text <> "LF" AndAlso comboBoxes(5).Text <> "LF" AndAlso comboBoxes(13).Text <> "LF" AndAlso comboBoxes(14).Text <> "LF" AndAlso comboBoxes(15).Text = "LF" AndAlso comboBoxes(16).Text <> "LF" Then
                art = "Warnung:"
                meldung = "Das Leistungsfach CH darf später nicht als Leistungsfach gestrichen werden."
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            End If
            If comboBoxes(1).Text <> "LF" AndAlso comboBoxes(4).Text <> "LF" AndAlso comboBoxes(5).Text <> "LF" AndAlso comboBoxes(13).Text <> "LF" AndAlso comboBoxes(14).Text <> "LF" AndAlso comboBoxes(15).Text <> "LF" AndAlso comboBoxes(16).Text = "LF" Then
                art = "Warnung:"
                meldung = "Das Leistungsfach BI darf später nicht als Leistungsfach gestrichen werden."
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            End If
        End If

        anz3PF = 0
        For t As Integer = 1 To anzahlCo
            If comboBoxes(t).SelectedItem = "3. PF" Then
                anz3PF += 1
            End If
        Next
        ' And binds tighter than Or: the error covers more than one 3. PF, or none while the LF
        ' count is not 3. Three LF with no 3. PF reaches the ElseIf and only warns.
        If anz3PF > 1 Or anz3PF = 0 And Not (anzLF = 3) Then
            art = "Fehler:"
            meldung = "Es muss genau ein 3. Prüfungsfach gewählt werden."
            fehler += 1
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        ElseIf anz3PF = 0 And anzLF = 3 Then
            art = "Warnung:"
            meldung = "Das 3. LF, das am Ende nicht LF wird, muss 3. PF sein."
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If

        anz4PF = 0
        For t As Integer = 1 To anzahlCo
            If comboBoxes(t).SelectedItem = "4. PF" Then
                anz4PF += 1
            End If
        Next
        ' Same rule for 4. PF plus one more error case: with three LF, 3. and 4. PF may not both
        ' be missing. Example: three LF, one 3. PF, no 4. PF gives the warning; three LF with
        ' neither gives the 3. PF warning and this error.
        If anz4PF > 1 Or anz4PF = 0 And Not (anzLF = 3) Or anz4PF = 0 And anz3PF = 0 Then
            art = "Fehler:"
            meldung = "Es muss genau ein 4. Prüfungsfach gewählt werden."
            fehler += 1
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        ElseIf anz4PF = 0 And anzLF = 3 And anz3PF <> 0 Then
            art = "Warnung:"
            meldung = "Das 3. LF, das am Ende nicht LF wird, muss 4. PF sein."
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If

        If comboBoxes(18).Text = "4. PF" Then
            art = "Hinweis:"
            meldung = "Es muss uneingeschränkte Sporttauglichkeit bestehen!"
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If

        ' Counts row 1 (DE) and row 13 (MA) when they hold LF, 3. PF or 4. PF, plus at most one of
        ' the language rows 4 to 7; a 5. PK role does not count.
        anzahl = 0
        If comboBoxes(1).Text = "LF" Or comboBoxes(1).Text = "3. PF" Or comboBoxes(1).Text = "4. PF" Then
            anzahl += 1
        End If
        If comboBoxes(13).Text = "LF" Or comboBoxes(13).Text = "3. PF" Or comboBoxes(13).Text = "4. PF" Then
            anzahl += 1
        End If
        ' Exit For stops after the first language with a role, so EN as LF and FR as 4. PF count
        ' once, giving anzahl=1 and the error below.
        For z As Integer = 4 To 7
            If comboBoxes(z).Text = "LF" Or comboBoxes(z).Text = "3. PF" Or comboBoxes(z).Text = "4. PF" Then
                anzahl += 1
                Exit For
            End If
        Next
        If anzahl < 2 Then
            art = "Fehler:"
            meldung = "Zwei Fächer aus DE, FS und MA müssen Prüfungsfach sein!"
            fehler += 1
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' Applies when the two counted subjects are both LF among three LF; only the first
        ' matching pair in this order is reported.
        If anzahl = 2 And anzLF = 3 Then
            If comboBoxes(1).Text = "LF" And comboBoxes(13).Text = "LF" Then
                art = "Warnung:"
                meldung = "Wird Deutsch oder Mathematik später als LF gestrichen, muss es 3. oder 4. PF werden."
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            ElseIf comboBoxes(1).Text = "LF" And comboBoxes(4).Text = "LF" Then
                art = "Warnung:"
                meldung = "Wird Deutsch oder Englisch später als LF gestrichen, muss es 3. oder 4. PF werden."
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            ElseIf comboBoxes(1).Text = "LF" And comboBoxes(5).Text = "LF" Then
                art = "Warnung:"
                meldung = "Wird Deutsch oder Französisch später als LF gestrichen, muss es 3. oder 4. PF werden."
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            ElseIf comboBoxes(4).Text = "LF" And comboBoxes(13).Text = "LF" Then
                art = "Warnung:"
                meldung = "Wird Englisch oder Mathematik später als LF gestrichen, muss es 3. oder 4. PF werden."
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            ElseIf comboBoxes(5).Text = "LF" And comboBoxes(13).Text = "LF" Then
                art = "Warnung:"
                meldung = "Wird Französisch oder Mathematik später als LF gestrichen, muss es 3. oder 4. PF werden."
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            End If
        End If

        ' Counts rows 2, 3, 8 and 18 holding 3. or 4. PF; the message names these rows MU, KU, DS
        ' and SP, and more than one of them is an error.
        anzahl = 0
        If comboBoxes(2).Text = "3. PF" Or comboBoxes(2).Text = "4. PF" Then
            anzahl += 1
        End If
        If comboBoxes(3).Text = "3. PF" Or comboBoxes(3).Text = "4. PF" Then
            anzahl += 1
        End If
        If comboBoxes(8).Text = "3. PF" Or comboBoxes(8).Text = "4. PF" Then
            anzahl += 1
        End If
        If comboBoxes(18).Text = "3. PF" Or comboBoxes(18).Text = "4. PF" Then
            anzahl += 1
        End If
        If anzahl > 1 Then
            art = "Fehler:"
            meldung = "Unter den Fächern des 3. und 4. PF darf nur eines der Fächer MU, KU, DS und SP sein!"
            fehler += 1
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If

        ' The same count feeds both checks below, so a presentation subject is limited to one row.
        anzahl = 0
        For t As Integer = 1 To anzahlCo
            If comboBoxes(t).SelectedItem = "5. PK" Then
                anzahl += 1
            End If
        Next
        If anzahl > 1 Then
            art = "Fehler:"
            meldung = "Es darf höchstens ein Fach als Referenzfach der 5. PK (Präsentation) ausgewählt werden!"
            fehler += 1
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' By precedence: an error when there is neither a 5. PK subject nor BLL, unless there are
        ' three LF with both 3. and 4. PF set, where the ElseIf only warns; also an error when one
        ' 5. PK subject and BLL are both chosen.
        If anzahl = 0 And Not CheckBox85.Checked And Not (anzLF = 3) Or anzahl = 0 And Not CheckBox85.Checked And anzLF = 3 And (anz3PF = 0 Or anz4PF = 0) Or anzahl = 1 And CheckBox85.Checked Then
            art = "Fehler:"
            meldung = "Bei der 5. PK ist eine Entscheidung zwischen BLL und Präsentationsprüfung erforderlich."
            fehler += 1
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        ElseIf anzahl = 0 And Not CheckBox85.Checked And anzLF = 3 And anz3PF <> 0 And anz4PF <> 0 Then
            art = "Warnung:"
            meldung = "Das 3. LF, das am Ende nicht LF wird, muss Referenzfach der 5. PK sein."
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        If CheckBox85.Checked And ComboBox1.Text = "" Then
            art = "Hinweis:"
            meldung = "Für die Besondere Lernleistung (BLL) wurde kein Referenzfach ausgewählt!"
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' And and AndAlso share one precedence level and bind left to right, so textBoxes is
        ' indexed only when BLL is ticked and SelectedIndex is above 0; the code takes item k of
        ' ComboBox1 as row k, and a total under 6 means fewer than four non-LF semesters.
        If CheckBox85.Checked And ComboBox1.SelectedIndex > 0 AndAlso Val(textBoxes(ComboBox1.SelectedIndex).Text) < 6 Then
            art = "Fehler:"
            meldung = "Das Referenzfach der 5. PK (BLL) muss vier Semester lang belegt werden!"
            fehler += 1
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If

        ' Re-ticks all four semesters of every row with a role, as COChanged does, in case some
        ' were unticked by hand; each change recomputes through CBChanged, so the checks below
        ' read current totals.
        For t As Integer = 1 To anzahlCo
            If comboBoxes(t).SelectedItem <> "" Then
                For s As Integer = 1 To 4
                    checkBoxes((t - 1) * 4 + s).Checked = True
                Next
            End If
        Next

        ' The second field is rows 9 to 12, where any role, 5. PK included, satisfies the rule; a
        ' BLL subject PW, GE, GEO or PL also does.
        If comboBoxes(9).Text = "" And comboBoxes(10).Text = "" And comboBoxes(11).Text = "" And comboBoxes(12).Text = "" And ComboBox1.Text <> "PW" And ComboBox1.Text <> "GE" And ComboBox1.Text <> "GEO" And ComboBox1.Text <> "PL" Then
            art = "Fehler:"
            meldung = "Es muss ein PF oder das Referenzfach der 5. PK aus dem 2. Aufgabenfeld gewählt werden!"
            fehler += 1
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' The third field is rows 13 to 17, or a BLL subject MA, PH, CH, BI or IN.
        If comboBoxes(13).Text = "" And comboBoxes(14).Text = "" And comboBoxes(15).Text = "" And comboBoxes(16).Text = "" And comboBoxes(17).Text = "" And ComboBox1.Text <> "MA" And ComboBox1.Text <> "PH" And ComboBox1.Text <> "CH" And ComboBox1.Text <> "BI" And ComboBox1.Text <> "IN" Then
            art = "Fehler:"
            meldung = "Es muss ein PF oder das Referenzfach der 5. PK aus dem 3. Aufgabenfeld gewählt werden!"
            fehler += 1
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' A total of at least 6 stands for four semesters (6 without LF, 10 with LF), so one of
        ' rows 4 to 7 must reach it.
        If Val(textBoxes(4).Text) < 6 And Val(textBoxes(5).Text) < 6 And Val(textBoxes(6).Text) < 6 And Val(textBoxes(7).Text) < 6 Then
            art = "Fehler:"
            meldung = "Eine Fremdsprache muss vier Semester lang belegt werden!"
            fehler += 1
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' Each pair is semesters 1-2 or 3-4 of row 2 (boxes 5-8), row 3 (9-12) or row 8 (29-32);
        ' the error needs every pair incomplete, so ticking boxes 7 and 8 alone satisfies the
        ' rule.
        If (Not checkBoxes(5).Checked Or Not checkBoxes(6).Checked) And (Not checkBoxes(7).Checked Or Not checkBoxes(8).Checked) And (Not checkBoxes(9).Checked Or Not checkBoxes(10).Checked) And (Not checkBoxes(11).Checked Or Not checkBoxes(12).Checked) And (Not checkBoxes(29).Checked Or Not checkBoxes(30).Checked) And (Not checkBoxes(31).Checked Or Not checkBoxes(32).Checked) Then
            art = "Fehler:"
            meldung = "Ein künstlerisches Fach muss mindestens zwei Semester (1/2 oder 3/4) belegt werden!"
            fehler += 1
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' This applies when row 10 (GE) has any role and row 9 (PW) lacks semester 3 or 4. Four
        ' semesters of GEO (row 11) or PL (row 12) cover it, with a hint if that subject has no
        ' role: SelectedIndex -1 for a combo never set, 0 for the empty item.
        If (comboBoxes(10).Text = "LF" Or comboBoxes(10).Text = "3. PF" Or comboBoxes(10).Text = "4. PF" Or comboBoxes(10).Text = "5. PK") And (Not checkBoxes(35).Checked Or Not checkBoxes(36).Checked) Then
            ' Example: GE as 4. PF, boxes 35 and 36 unticked, GEO at 6 with no role and PL at 0
            ' skips this error and gives the GEO hint in the first ElseIf.
            If Val(textBoxes(11).Text) < 6 And Val(textBoxes(12).Text) < 6 Then
                art = "Fehler:"
                meldung = "Es müssen zwei Pflichtkurse in Politikwissenschaft (3/4) belegt werden!"
                fehler += 1
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            ElseIf Val(textBoxes(11).Text) = 6 And comboBoxes(11).SelectedIndex <= 0 And Val(textBoxes(12).Text) < 6 Then
                art = "Hinweis:"
                meldung = "Falls Geografie abgewählt wird, muss Politikwissenschaft (3/4) belegt werden!"
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            ElseIf Val(textBoxes(12).Text) = 6 And comboBoxes(12).SelectedIndex <= 0 And Val(textBoxes(11).Text) < 6 Then
                art = "Hinweis:"
                meldung = "Falls Philosophie abgewählt wird, muss Politikwissenschaft (3/4) belegt werden!"
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            End If
        End If
        ' Hint when GE has a role, row 9 already has four semesters but no role, and neither GEO
        ' nor PL reaches 6.
        If (comboBoxes(10).Text = "LF" Or comboBoxes(10).Text = "3. PF" Or comboBoxes(10).Text = "4. PF" Or comboBoxes(10).Text = "5. PK") AndAlso Val(textBoxes(9).Text) = 6 AndAlso comboBoxes(9).SelectedIndex <= 0 AndAlso Val(textBoxes(11).Text) < 6 AndAlso Val(textBoxes(12).Text) < 6 Then
            art = "Hinweis:"
            meldung = "Politikwissenschaft (3/4) kann nicht abgewählt werden!"
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' Rows 14 to 16 (PH, CH and BI in the warnings above): one of them needs four semesters.
        If Val(textBoxes(14).Text) < 6 And Val(textBoxes(15).Text) < 6 And Val(textBoxes(16).Text) < 6 Then
            art = "Fehler:"
            meldung = "Eine Naturwissenschaft muss vier Semester lang belegt werden!"
            fehler += 1
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' Boxes 53-56 belong to row 14 and 57-60 to row 15; one complete 1-2 or 3-4 pair in either
        ' row satisfies the rule.
        If (Not checkBoxes(53).Checked Or Not checkBoxes(54).Checked) And (Not checkBoxes(55).Checked Or Not checkBoxes(56).Checked) And (Not checkBoxes(57).Checked Or Not checkBoxes(58).Checked) And (Not checkBoxes(59).Checked Or Not checkBoxes(60).Checked) Then
            art = "Fehler:"
            meldung = "Es müssen mindestens zwei Semester Physik oder Chemie (1/2 oder 3/4) belegt werden!"
            fehler += 1
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' Rows 20 and 21 count 1.5 per semester, so a sum above 3 means three or more semesters
        ' across both rows.
        If Val(textBoxes(20).Text) + Val(textBoxes(21).Text) > 3 Then
            art = "Hinweis:"
            meldung = "Höchstens zwei Kurse Ensemblemusik (Chor/Orchester) können eingebracht werden!"
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If

        ' Extra rows with no ticked semester fall back to the placeholder; each selector that
        ' changes fires COZChanged, which clears and hides its boxes and recomputes.
        For z As Integer = 1 To 5
            If Val(textBoxes(21 + z).Text) = 0 Then
                comboZBoxes(z).SelectedIndex = 0
            End If
        Next
        ' After that reset, a placeholder row still here has at least one tick; one error is
        ' reported however many rows match.
        For z As Integer = 1 To 5
            If Val(textBoxes(21 + z).Text) > 0 And comboZBoxes(z).SelectedIndex = 0 Then
                art = "Fehler:"
                meldung = "Es wurde kein bestimmtes Zusatzangebot ausgewählt!"
                fehler += 1
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
                Exit For
            End If
        Next
        ' Stores the item index of each chosen offer; the second occurrence of an index is an
        ' error, reported once. MA (GK) and MA (LK) have different indexes, so that pair is caught
        ' by anzMAZ below.
        liste = New List(Of Integer)
        For z As Integer = 1 To 5
            If comboZBoxes(z).SelectedIndex <> 0 Then
                If liste.Contains(comboZBoxes(z).SelectedIndex) Then
                    art = "Fehler:"
                    meldung = "Es wurde mehrfach dasselbe Zusatzangebot ausgewählt!"
                    fehler += 1
                    TextBoxLError.Text &= vbCrLf & art & "  " & meldung
                    Exit For
                End If
                liste.Add(comboZBoxes(z).SelectedIndex)
            End If
        Next
        liste.Clear()
        anzMAZ = 0
        For z As Integer = 1 To 5
            If comboZBoxes(z).Text = "Zusatzkurs MA (GK)" OrElse comboZBoxes(z).Text = "Zusatzkurs MA (LK)" Then
                anzMAZ += 1
            End If
        Next
        If anzMAZ > 1 Then
            art = "Fehler:"
            meldung = "Der Zusatzkurs MA wurde auf beiden Niveaustufen (GK und LK) ausgewählt!"
            fehler += 1
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' A row 4 total under 3 means fewer than two EN semesters; one hint covers all selectors.
        For z As Integer = 1 To 5
            If comboZBoxes(z).Text = "Zusatzkurs EN" OrElse comboZBoxes(z).Text = "Seminarkurs EN" Then
                If Val(textBoxes(4).Text) < 3 Then
                    art = "Hinweis:"
                    meldung = "Die Zusatzkurse/Seminarkurse im Fach Englisch können nicht eingebracht werden!"
                    TextBoxLError.Text &= vbCrLf & art & "  " & meldung
                    Exit For
                End If
            End If
        Next
        ' The FR, PH, CH, BI and GEO loops follow the EN pattern with their own row total, each
        ' comparing the selector text with a literal and stopping at the first hit.
        For z As Integer = 1 To 5
            If comboZBoxes(z).Text = "Zusatzkurs FR" AndAlso Val(textBoxes(5).Text) < 3 Then
                art = "Hinweis:"
                meldung = "Die Zusatzkurse im Fach Französisch können nicht eingebracht werden!"
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
                Exit For
            End If
        Next
        For z As Integer = 1 To 5
            If comboZBoxes(z).Text = "Zusatzkurs PH" AndAlso Val(textBoxes(14).Text) < 3 Then
                art = "Hinweis:"
                meldung = "Die Zusatzkurse im Fach Physik können nicht eingebracht werden!"
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
                Exit For
            End If
        Next
        For z As Integer = 1 To 5
            If comboZBoxes(z).Text = "Zusatzkurs CH" AndAlso Val(textBoxes(15).Text) < 3 Then
                art = "Hinweis:"
                meldung = "Die Zusatzkurse im Fach Chemie können nicht eingebracht werden!"
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
                Exit For
            End If
        Next
        For z As Integer = 1 To 5
            If comboZBoxes(z).Text = "Zusatzkurs BI" AndAlso Val(textBoxes(16).Text) < 3 Then
                art = "Hinweis:"
                meldung = "Die Zusatzkurse im Fach Biologie können nicht eingebracht werden!"
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
                Exit For
            End If
        Next
        For z As Integer = 1 To 5
            If comboZBoxes(z).Text = "Seminarkurs GEO" AndAlso Val(textBoxes(11).Text) < 3 Then
                art = "Hinweis:"
                meldung = "Die Seminarkurse im Fach Geografie können nicht eingebracht werden!"
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
                Exit For
            End If
        Next

        ' Int(total / 1.5) turns the 1.5-per-semester totals into course counts, for example 3
        ' gives 2; rows 20 and 21 count toward anzZA, and toward anzZLF when row 2 is LF.
        If Val(textBoxes(20).Text) > 0 Then
            anzZA = anzZA + Int(Val(textBoxes(20).Text) / 1.5)
            If comboBoxes(2).Text = "LF" Then
                anzZLF = anzZLF + Int(Val(textBoxes(20).Text) / 1.5)
            End If
        End If
        If Val(textBoxes(21).Text) > 0 Then
            anzZA = anzZA + Int(Val(textBoxes(21).Text) / 1.5)
            If comboBoxes(2).Text = "LF" Then
                anzZLF = anzZLF + Int(Val(textBoxes(21).Text) / 1.5)
            End If
        End If
        ' Each selector adds its course count to the tallies its text belongs to: anzZA for every
        ' offer, anzZK for Zusatzkurse, anzEN and anzMA per subject, anzSemEN and anzSemGEO for
        ' Seminarkurse, and anzZLF when the matching row is LF.
        For z As Integer = 1 To 5
            If Val(textBoxes(21 + z).Text) > 0 Then
                Select Case comboZBoxes(z).Text
                    Case "Zusatzkurs DE"
                        anzZA = anzZA + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        anzZK = anzZK + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        If comboBoxes(1).Text = "LF" Then
                            anzZLF = anzZLF + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        End If
                    Case "Zusatzkurs EN"
                        anzZA = anzZA + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        anzEN = anzEN + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        anzZK = anzZK + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        If comboBoxes(4).Text = "LF" Then
                            anzZLF = anzZLF + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        End If
                    Case "Zusatzkurs FR"
                        anzZA = anzZA + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        anzZK = anzZK + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        If comboBoxes(5).Text = "LF" Then
                            anzZLF = anzZLF + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        End If
                    Case "Zusatzkurs MA (GK)", "Zusatzkurs MA (LK)"
                        anzZA = anzZA + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        anzZK = anzZK + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        anzMA = anzMA + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        If comboBoxes(13).Text = "LF" Then
                            ' A maths course can run four semesters (count 4) but adds at most 2
                            ' to anzZLF; the other offers have only two visible boxes.
                            If Int(Val(textBoxes(21 + z).Text) / 1.5) <= 2 Then
                                anzZLF = anzZLF + Int(Val(textBoxes(21 + z).Text) / 1.5)
                            Else
                                anzZLF = anzZLF + 2
                            End If
                        End If
                    Case "Zusatzkurs PH"
                        anzZA = anzZA + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        anzZK = anzZK + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        If comboBoxes(14).Text = "LF" Then
                            anzZLF = anzZLF + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        End If
                    Case "Zusatzkurs CH"
                        anzZA = anzZA + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        anzZK = anzZK + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        If comboBoxes(15).Text = "LF" Then
                            anzZLF = anzZLF + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        End If
                    Case "Zusatzkurs BI"
                        anzZA = anzZA + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        anzZK = anzZK + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        If comboBoxes(16).Text = "LF" Then
                            anzZLF = anzZLF + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        End If
                    Case "Studium und Beruf"
                        anzZA = anzZA + Int(Val(textBoxes(21 + z).Text) / 1.5)
                    Case "Seminarkurs EN"
                        anzZA = anzZA + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        anzEN = anzEN + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        anzSemEN = anzSemEN + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        If comboBoxes(4).Text = "LF" Then
                            anzZLF = anzZLF + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        End If
                    Case "Seminarkurs GEO"
                        anzZA = anzZA + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        anzSemGEO = anzSemGEO + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        anzGEO = anzGEO + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        If comboBoxes(11).Text = "LF" Then
                            anzZLF = anzZLF + Int(Val(textBoxes(21 + z).Text) / 1.5)
                        End If
                End Select
            End If
        Next

        ' Reached when BLL is not ticked or its subject is not EN.
        If Not CheckBox85.Checked OrElse ComboBox1.Text <> "EN" Then
            If anzSemEN > 0 Then
                art = "Hinweis:"
                meldung = "Der Seminarkurs EN bereitet eine BLL vor. Daher sollte als 5. PK BLL mit dem Fach EN gewählt werden!"
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            End If
        End If
        If Not CheckBox85.Checked OrElse ComboBox1.Text <> "GEO" Then
            If anzSemGEO > 0 Then
                art = "Hinweis:"
                meldung = "Der Seminarkurs GEO bereitet eine BLL vor. Daher sollte als 5. PK BLL mit dem Fach GEO gewählt werden!"
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            End If
        End If
        ' The limits from here on add only hints or warnings; none of them raises fehler.
        If comboBoxes(4).Text <> "LF" And anzSemEN > 0 Then
            art = "Hinweis:"
            meldung = "Der Seminarkurs EN (Shakespeare) sollte in Verbindung mit dem Leistungsfach Englisch gewählt werden!"
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        If anzEN > 2 Then
            art = "Hinweis:"
            meldung = "Höchstens zwei Zusatzkurse/Seminarkurse im Fach Englisch können eingebracht werden!"
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        If anzSemEN + anzSemGEO > 2 Then
            art = "Hinweis:"
            meldung = "Höchstens zwei Seminarkurse können eingebracht werden!"
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        If anzMA > 2 Then
            art = "Hinweis:"
            meldung = "Höchstens zwei Zusatzkurse Mathematik können eingebracht werden!"
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        If anzZK > 4 Then
            art = "Hinweis:"
            meldung = "Höchstens vier Zusatzkurse (DE, EN, FR, MA, PH, CH, BI) können eingebracht werden!"
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        If anzZA > 8 Then
            art = "Hinweis:"
            meldung = "Höchstens acht Kurse aus dem Zusatzangebot (einschließlich der Ensemblekurse Musik) können eingebracht werden!"
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' anzZLF gathers extra courses for whichever rows are LF, so this limit of 2 covers all LF
        ' subjects together.
        If anzZLF > 2 Then
            art = "Hinweis:"
            meldung = "Zu beiden Leistungsfächern dürfen höchstens zwei Zusatzkurse/Seminarkurse eingebracht werden!"
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' Neuberechnung fixes row 18 at 4 or 7 and row 19 adds 1 per semester, so either threshold
        ' is passed once a row-19 box is ticked: 4+1 > 4, 7+1 > 7.
        If comboBoxes(18).Text <> "" Then
            If Val(textBoxes(18).Text) + Val(textBoxes(19).Text) > 7 Then
                art = "Hinweis:"
                meldung = "Höchstens vier Sportpraxiskurse dürfen eingebracht werden!"
                TextBoxLError.Text &= vbCrLf & art & "  " & meldung
            End If
        ElseIf Val(textBoxes(18).Text) + Val(textBoxes(19).Text) > 4 Then
            art = "Hinweis:"
            meldung = "Höchstens vier Sportpraxiskurse dürfen eingebracht werden!"
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' The labels hold the weekly hours that Neuberechnung computed for semester columns 1 to
        ' 4.
        If Val(Label1SemWh.Text) > 36 Then
            art = "Warnung:"
            meldung = "Im ersten Semester sind mehr als 36 Wochenstunden geplant!"
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        If Val(Label2SemWh.Text) > 36 Then
            art = "Warnung:"
            meldung = "Im zweiten Semester sind mehr als 36 Wochenstunden geplant!"
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        If Val(Label3SemWh.Text) > 36 Then
            art = "Warnung:"
            meldung = "Im dritten Semester sind mehr als 36 Wochenstunden geplant!"
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        If Val(Label4SemWh.Text) > 36 Then
            art = "Warnung:"
            meldung = "Im vierten Semester sind mehr als 36 Wochenstunden geplant!"
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' The accepted total is 66 to 67 annual hours; below is an error, above only a warning.
        If Val(TextBoxSum.Text) < 66 Then
            art = "Fehler:"
            meldung = "Es müssen Kurse im Umfang von 66 Jahreswochenstunden belegt werden!"
            fehler += 1
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        ElseIf Val(TextBoxSum.Text) > 67 Then
            art = "Warnung:"
            meldung = "Es werden mehr als die erforderlichen Jahreswochenstunden belegt! Dies ist nur in besonders begründeten Ausnahmefällen möglich."
            TextBoxLError.Text &= vbCrLf & art & "  " & meldung
        End If
        ' Passes only with no error; an empty TextBoxLError selects the plain message, while any
        ' Warnung or Hinweis selects the cautionary one.
        If fehler = 0 Then
            If TextBoxLError.Text = "" Then
                meldung = "Die Laufbahnplanung ist zulässig."
                MsgBox(meldung, MsgBoxStyle.Information)
            Else
                meldung = "Die Laufbahnplanung ist zulässig. Bitte die Hinweise beachten!"
                MsgBox(meldung, MsgBoxStyle.Exclamation)
            End If
            ' Set last: the re-ticking and selector resets above ran handlers that clear
            ' LKontrolle, so setting it earlier would be undone.
            LKontrolle = True
        End If
    End Sub
End Class
