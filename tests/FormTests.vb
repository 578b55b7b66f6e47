Public Class FormTests
    Private Shared Function ShowForm() As frmMain
        Dim form As New frmMain()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Clicks "Generuj numery!" for count numbers and checks what every run must give: that many
    ''' distinct numbers that CheckPESEL accepts, the controls unlocked and the status "Gotowy".
    ''' </summary>
    Private Shared Function Generate(ByVal form As frmMain, ByVal count As Integer) As List(Of String)
        form.numCount.Value = count
        form.butGenerate.PerformClick()
        Dim result As List(Of String) = form.lstPESEL.Items.Cast(Of String)().ToList()
        Assert.Equal(count, result.Distinct().Count())
        For Each pesel As String In result
            Assert.Equal(pesel, Numbers.CheckPESEL(pesel))
        Next
        Assert.True(form.butGenerate.Enabled AndAlso form.GroupBox1.Enabled AndAlso form.GroupBox2.Enabled)
        Assert.Equal("Gotowy", form.stbMain.Text)
        Return result
    End Function

    <Fact>
    Public Sub StartShowsTitleSexListAndReadyStatus()
        Using form As frmMain = ShowForm()
            Assert.Equal("Generator PESEL", form.Text)
            Assert.NotNull(form.Icon)
            Assert.Equal({"Dowolna", "Kobieta", "Mężczyzna"}, form.cboSex.Items.Cast(Of String)().ToArray())
            Assert.Equal(0, form.cboSex.SelectedIndex)
            Assert.True(form.rdoDowoly.Checked)
            Assert.Equal("Gotowy", form.stbMain.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ModeChoiceEnablesOnlyTheMatchingPickers()
        Using form As frmMain = ShowForm()
            form.rdoOkres.Checked = True
            Assert.True(form.dtOd.Enabled AndAlso form.dtDo.Enabled AndAlso form.lblOd.Enabled AndAlso form.lblDo.Enabled)
            Assert.False(form.dtDate.Enabled)
            form.rdoDzien.Checked = True
            Assert.True(form.dtDate.Enabled)
            Assert.False(form.dtOd.Enabled OrElse form.dtDo.Enabled OrElse form.lblOd.Enabled OrElse form.lblDo.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ChosenDayGivesWomenBornThatDay()
        Using form As frmMain = ShowForm()
            form.rdoDzien.Checked = True
            form.dtDate.Value = New Date(2004, 3, 7, 15, 20, 0)
            form.cboSex.SelectedIndex = 1
            For Each pesel As String In Generate(form, 5)
                Assert.StartsWith("042307", pesel)
                Assert.Equal(Numbers.Sex.Female, Numbers.SexFromPesel(pesel))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AnyDateGivesMenAgedSixteenToSeventyFive()
        Using form As frmMain = ShowForm()
            form.cboSex.SelectedIndex = 2
            For Each pesel As String In Generate(form, 5)
                Dim codedMonth As Integer = CInt(pesel.Substring(2, 2))
                Dim year As Integer = If(codedMonth > 20, 2000, 1900) + CInt(pesel.Substring(0, 2))
                Assert.InRange(year, Date.Now.Year - 75, Date.Now.Year - 16)
                Assert.Equal(Numbers.Sex.Male, Numbers.SexFromPesel(pesel))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub OneDayPeriodGivesNumbersOfThatDay()
        Using form As frmMain = ShowForm()
            form.rdoOkres.Checked = True
            form.dtOd.Value = New Date(2105, 1, 31, 8, 0, 0)
            form.dtDo.Value = New Date(2105, 1, 31, 20, 0, 0)
            For Each pesel As String In Generate(form, 3)
                Assert.StartsWith("054131", pesel)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickCopiesTheSelectedNumber()
        Dim onDoubleClick = GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Using form As frmMain = ShowForm()
            Dim pesel As String = Generate(form, 2)(1)
            onDoubleClick.Invoke(form.lstPESEL, {EventArgs.Empty})
            Assert.Equal("Gotowy", form.stbMain.Text)
            form.lstPESEL.SelectedIndex = 1
            onDoubleClick.Invoke(form.lstPESEL, {EventArgs.Empty})
            Assert.Equal(pesel, Clipboard.GetText())
            Assert.Equal("Skopiowano do schowka: " & pesel, form.stbMain.Text)
        End Using
    End Sub
End Class
