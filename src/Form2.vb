Option Explicit On

''' <summary>
''' This is the print form. The preview shows the plan from Form1 as it will be printed, and
''' Drucken prints it on the default printer.
''' </summary>
Public Class Form2
    Private zeilen As List(Of String)
    Private zeile As Integer
    Private schrift As New Font(FontFamily.GenericMonospace, 10.0!)

    ''' <summary>
    ''' Under Mono the preview leaves its own controller on the document, so the printer's is set
    ''' again before printing.
    ''' </summary>
    Private Sub ButtonDrucken_Click(sender As Object, e As EventArgs) Handles ButtonDrucken.Click
        PrintDocument1.PrintController = New Printing.StandardPrintController()
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' The lines are collected anew for every run, the preview's and the printer's, from Form1's
    ''' controls. A row is listed when it has a role or a checked semester.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        Dim i, s As Integer
        Dim fach, semester As String
        Form1.pagecounter = 0
        zeile = 0
        zeilen = New List(Of String)
        zeilen.Add(Form1.Text)
        zeilen.Add("")
        zeilen.Add("Name: " & Form1.TextBoxNam.Text & ", Vorname: " & Form1.TextBoxVor.Text & ", Klasse: " & Form1.TextBoxKla.Text)
        zeilen.Add("")
        zeilen.Add("Fach".PadRight(20) & "Rolle 1.Sem 2.Sem 3.Sem 4.Sem   JWS")
        For i = 1 To Form1.anzahlCo
            semester = ""
            For s = 1 To 4
                If Form1.checkBoxes(4 * (i - 1) + s).Checked Then
                    semester &= "  X   "
                Else
                    semester &= "  -   "
                End If
            Next
            If Form1.comboBoxes(i).Text <> "" Or semester.Contains("X") Then
                ' Rows 1–18 follow the ComboBox1 list and row 19 is the second Sport row.
                Select Case i
                    Case 1 To 18
                        fach = Form1.ComboBox1.Items(i)
                    Case 19
                        fach = Form1.ComboBox1.Items(18)
                    Case 20
                        fach = Form1.Label62.Text
                    Case 21
                        fach = Form1.Label63.Text
                    Case Else
                        fach = Form1.comboZBoxes(i - 21).Text
                End Select
                zeilen.Add(fach.PadRight(20) & Form1.comboBoxes(i).Text.PadRight(6) & semester & Form1.textBoxes(i).Text.Trim().PadLeft(3))
            End If
        Next
        zeilen.Add("")
        zeilen.Add("Wochenstunden je Semester: " & Form1.Label1SemWh.Text & " / " & Form1.Label2SemWh.Text & " / " & Form1.Label3SemWh.Text & " / " & Form1.Label4SemWh.Text)
        zeilen.Add("Jahreswochenstunden gesamt: " & Form1.TextBoxSum.Text.Trim())
        If Form1.CheckBox85.Checked Then
            zeilen.Add("Besondere Lernleistung (BLL), Fach: " & Form1.ComboBox1.Text)
        End If
        zeilen.Add("")
        For Each meldung As String In Form1.TextBoxLError.Lines
            If meldung <> "" Then
                zeilen.Add(meldung)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The printed page is laid out in points, since Mono's printer graphics drop text that lies
    ''' beyond the page's size in points in other units; the preview keeps its 1/100 inch. Long
    ''' lines wrap within the margins, lines that don't fit go on the next page, and each page
    ''' carries its number from Form1.pagecounter.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim mass As Single = 1
        If Not PrintDocument1.PrintController.IsPreview Then
            e.Graphics.PageUnit = GraphicsUnit.Point
            mass = 0.72!
        End If
        Dim rand As New RectangleF(e.MarginBounds.X * mass, e.MarginBounds.Y * mass, e.MarginBounds.Width * mass, e.MarginBounds.Height * mass)
        Dim y As Single = rand.Top
        Dim hoehe As Single
        Form1.pagecounter += 1
        e.Graphics.DrawString("Seite " & Form1.pagecounter, schrift, Brushes.Black, rand.Left, rand.Bottom)
        Do While zeile < zeilen.Count
            hoehe = e.Graphics.MeasureString(zeilen(zeile) & " ", schrift, rand.Width).Height
            If y + hoehe > rand.Bottom Then
                Exit Do
            End If
            e.Graphics.DrawString(zeilen(zeile), schrift, Brushes.Black, New RectangleF(rand.Left, y, rand.Width, rand.Bottom - y))
            y += hoehe
            zeile += 1
        Loop
        e.HasMorePages = zeile < zeilen.Count
    End Sub
End Class
