<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test gets the Form1 that My.Application makes its main form (OnCreateMainForm, the
''' program's default instance in My.Forms) and shows it. Controls are found by name, buttons are
''' clicked with PerformClick, and the message boxes that a click opens are closed by a timer.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable
    Protected Const Versteckt = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
    Protected ReadOnly Formulare As Object = GetType(Form1).Assembly.GetType("Laufbahntest2024.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
    Protected ReadOnly f As Form1
    Protected Meldungen As List(Of String)

    Public Sub New()
        Dim anwendung As Object = Activator.CreateInstance(GetType(Form1).Assembly.GetType("Laufbahntest2024.My.MyApplication"), True)
        anwendung.GetType().GetMethod("OnCreateMainForm", Versteckt).Invoke(anwendung, Nothing)
        f = anwendung.GetType().GetProperty("MainForm", Versteckt).GetValue(anwendung)
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Formulare.Form2 = Nothing
        Formulare.Form1 = Nothing
    End Sub

    Protected Function Teil(Of T As Control)(name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' The texts of the message boxes that the click opened go into Meldungen.
    ''' </summary>
    Protected Sub Klick(name As String)
        Dim texte As New List(Of String)
        Dim uhr As New Timer With {.Interval = 100}
        AddHandler uhr.Tick, Sub()
                                 For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType().Name = "MessageBoxForm").ToList()
                                     texte.Add(box.GetType().GetField("msgbox_text", Versteckt).GetValue(box))
                                     box.Close()
                                 Next
                             End Sub
        uhr.Start()
        Teil(Of Button)(name).PerformClick()
        uhr.Dispose()
        Meldungen = texte
    End Sub

    Protected Function Kontrolle() As String
        Klick("ButtonLControl")
        Return Teil(Of TextBox)("TextBoxLError").Text
    End Function

    Protected Sub Rolle(zeile As Integer, text As String)
        f.comboBoxes(zeile).SelectedItem = text
    End Sub

    Protected Sub Setzen(wert As Boolean, ParamArray boxen() As Integer)
        For Each b In boxen
            f.checkBoxes(b).Checked = wert
        Next
    End Sub

    ''' <summary>
    ''' LF DE and EN, 3. PF MA, 4. PF GE, 5. PK BI; MU and PH in semesters 1/2, PW and CH in 3/4, FR
    ''' and GEO in all four: 66 JWS, 33 weekly hours in each semester.
    ''' </summary>
    Protected Sub ZulaessigerPlan()
        Rolle(1, "LF")
        Rolle(4, "LF")
        Rolle(13, "3. PF")
        Rolle(10, "4. PF")
        Rolle(16, "5. PK")
        Setzen(True, 5, 6, 53, 54, 35, 36, 59, 60, 17, 18, 19, 20, 41, 42, 43, 44)
    End Sub

    ''' <summary>
    ''' The start state: only the mandatory boxes checked, JWS 6/3/6/4 in rows 1, 10, 13 and 18,
    ''' total 19, weekly hours 8/8/11/11, no roles, no BLL, no offers.
    ''' </summary>
    Protected Sub PruefeStartzustand()
        Dim pflicht() As Integer = {1, 2, 3, 4, 39, 40, 49, 50, 51, 52, 69, 70, 71, 72}
        For j = 1 To f.anzahlCh
            Assert.Equal(pflicht.Contains(j), f.checkBoxes(j).Checked)
        Next
        For i = 1 To f.anzahlCo
            Assert.Equal("", f.comboBoxes(i).Text)
        Next
        Assert.Equal({6.0, 3.0, 6.0, 4.0, 0.0}, {1, 10, 13, 18, 4}.Select(Function(i) Val(f.textBoxes(i).Text)))
        Assert.Equal(19.0, Val(Teil(Of TextBox)("TextBoxSum").Text))
        Assert.Equal({"8", "8", "11", "11"}, {1, 2, 3, 4}.Select(Function(s) Teil(Of Label)("Label" & s & "SemWh").Text))
        Assert.False(Teil(Of CheckBox)("CheckBox85").Checked)
        Assert.All(f.comboZBoxes.Skip(1), Sub(z) Assert.Equal(0, z.SelectedIndex))
        Assert.False(f.LKontrolle)
    End Sub
End Class
