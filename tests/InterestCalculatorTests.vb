' Each test drives the program's own form through its controls, as a user would.
Public Class InterestCalculatorTests

    Private Shared Function Open() As InterestCalculator
        Dim form As New InterestCalculator()
        form.Show()
        Return form
    End Function

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        ' Controls.Find with True searches nested containers such as the panels, and the first
        ' match is taken; a missing name fails on the index and a wrong type fails in CType.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Pick(ByVal form As Form, ByVal depositType As String)
        ' The combo named dropYear holds the deposit types, so setting its SelectedItem raises the
        ' form's selection handlers, which fill the rate, term and mode as the tests below expect.
        Find(Of ComboBox)(form, "dropYear").SelectedItem = depositType
    End Sub

    Private Shared Sub Click(ByVal form As Form, ByVal button As String)
        ' PerformClick runs the button's Click handlers synchronously, so the form's results can
        ' be read right after this returns.
        Find(Of Button)(form, button).PerformClick()
    End Sub

    ' Clicks 计算 and returns the caption of the message box it shows, closing that box, or
    ' Nothing when it shows none.
    Private Shared Function CountMessage(ByVal form As Form) As String
        Dim caption As String = Nothing
        ' Click blocks while a modal box is up, so the tick handler must close it. The tick fires
        ' every 50 ms during that modal loop, records the title of the first open form other than
        ' the calculator, and closes it so Click can return.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each shown As Form In Application.OpenForms
                                       If shown IsNot form Then
                                           caption = shown.Text
                                           shown.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        ' The timer starts before the click because the click does not return until the box is
        ' gone; if nothing is shown, it never ticks and caption stays Nothing.
        timer.Start()
        Click(form, "btnCount")
        ' Disposing stops the timer so it cannot close forms opened by later tests.
        timer.Dispose()
        Return caption
    End Function

    <Fact>
    Public Sub StartShowsTitleAndMonths()
        Using form As InterestCalculator = Open()
            ' The expected title uses the current year, so it changes when the year changes.
            Assert.Equal(DateTime.Today.Year.ToString + "年最新银行利率计算器", form.Text)
            Dim months As ComboBox = Find(Of ComboBox)(form, "dropMounth")
            ' The term list runs from "1" to "60", with "1" chosen at start.
            Assert.Equal(60, months.Items.Count)
            Assert.Equal("1", months.SelectedItem)
            Assert.Equal("60", months.Items(59))
        End Using
    End Sub

    <Fact>
    Public Sub DepositTypeFillsRateTermAndMode()
        Using form As InterestCalculator = Open()
            ' A month-based type shows Panel1 and locks chkDay off, so the user cannot switch it
            ' to days.
            Pick(form, "三年整存整取")
            Assert.Equal("5", Find(Of TextBox)(form, "txtNumber").Text)
            Assert.Equal("36", Find(Of ComboBox)(form, "dropMounth").SelectedItem)
            Assert.True(Find(Of Panel)(form, "Panel1").Visible)
            Assert.False(Find(Of Panel)(form, "Panel2").Visible)
            Dim chkDay As CheckBox = Find(Of CheckBox)(form, "chkDay")
            Assert.False(chkDay.Checked)
            Assert.False(chkDay.Enabled)

            ' This one entry covers three deposit kinds sharing a 3.1 rate and a 24-month term.
            Pick(form, "二年零存整取 整存零取 存本取息")
            Assert.Equal("3.1", Find(Of TextBox)(form, "txtNumber").Text)
            Assert.Equal("24", Find(Of ComboBox)(form, "dropMounth").SelectedItem)

            ' The notice deposit switches the form to a day count: Panel2 is shown and chkDay is
            ' checked and unlocked.
            Pick(form, "七天通知存款")
            Assert.Equal("1.49", Find(Of TextBox)(form, "txtNumber").Text)
            Assert.False(Find(Of Panel)(form, "Panel1").Visible)
            Assert.True(Find(Of Panel)(form, "Panel2").Visible)
            Assert.True(chkDay.Checked)
            Assert.True(chkDay.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CountsByMonths()
        Using form As InterestCalculator = Open()
            Find(Of TextBox)(form, "txtAmount").Text = "10000"
            Pick(form, "一年整存整取")
            Click(form, "btnCount")
            ' The result implies a 3.5 rate for one year: 10000 × 3.5% × 12/12 = 350, and the
            ' total adds the principal to give 10350.
            Assert.Equal("350", Find(Of Label)(form, "lblInterest").Text)
            Assert.Equal("10350", Find(Of Label)(form, "lblCount").Text)
        End Using
    End Sub

    <Fact>
    Public Sub CountsByDays()
        Using form As InterestCalculator = Open()
            Find(Of TextBox)(form, "txtAmount").Text = "10000"
            Pick(form, "七天通知存款")
            Find(Of TextBox)(form, "txtDay").Text = "7"
            Click(form, "btnCount")
            ' The result is 10000 × 1.49% × 7 / 360 = 1043 / 360 = 2.8972…, shown to three
            ' decimals; a 365-day year would give 2.857 instead.
            Assert.Equal("2.897", Find(Of Label)(form, "lblInterest").Text)
            Assert.Equal("10002.897", Find(Of Label)(form, "lblCount").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ResetEmptiesTheForm()
        Using form As InterestCalculator = Open()
            Find(Of TextBox)(form, "txtAmount").Text = "10000"
            Pick(form, "一年整存整取")
            Click(form, "btnCount")
            Click(form, "btnReset")
            Assert.Equal("", Find(Of TextBox)(form, "txtAmount").Text)
            Assert.Equal("", Find(Of TextBox)(form, "txtNumber").Text)
            Assert.Equal("", Find(Of Label)(form, "lblInterest").Text)
            Assert.Equal("", Find(Of Label)(form, "lblCount").Text)
            ' A SelectedIndex of -1 means no item is chosen in either combo.
            Assert.Equal(-1, Find(Of ComboBox)(form, "dropYear").SelectedIndex)
            Assert.Equal(-1, Find(Of ComboBox)(form, "dropMounth").SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub DayBoxSwitchesBetweenMonthsAndDays()
        Using form As InterestCalculator = Open()
            Pick(form, "七天通知存款")
            Dim chkDay As CheckBox = Find(Of CheckBox)(form, "chkDay")
            ' chkDay on its own swaps the panels, whatever deposit type is picked.
            chkDay.Checked = False
            Assert.True(Find(Of Panel)(form, "Panel1").Visible)
            Assert.False(Find(Of Panel)(form, "Panel2").Visible)
            chkDay.Checked = True
            Assert.False(Find(Of Panel)(form, "Panel1").Visible)
            Assert.True(Find(Of Panel)(form, "Panel2").Visible)
        End Using
    End Sub

    ' Each bad input stops 计算 with a 系统提醒 box and counts nothing.
    <Fact>
    Public Sub CountRefusesBadInput()
        ' The amount is not a number.
        AssertRefused(Sub(form) Find(Of TextBox)(form, "txtAmount").Text = "abc")
        AssertRefused(Sub(form)
                          Find(Of TextBox)(form, "txtAmount").Text = "10000"
                          Pick(form, "一年整存整取")
                          ' The rate is cleared after the deposit type has filled it.
                          Find(Of TextBox)(form, "txtNumber").Text = ""
                      End Sub)
        AssertRefused(Sub(form)
                          Find(Of TextBox)(form, "txtAmount").Text = "10000"
                          ' A rate is typed but no deposit type is chosen.
                          Find(Of TextBox)(form, "txtNumber").Text = "3.5"
                      End Sub)
        AssertRefused(Sub(form)
                          Find(Of TextBox)(form, "txtAmount").Text = "10000"
                          Pick(form, "七天通知存款")
                          ' The day count is not a whole number.
                          Find(Of TextBox)(form, "txtDay").Text = "1.5"
                      End Sub)
        AssertRefused(Sub(form)
                          ' Reset runs before anything else, so this case starts from the emptied
                          ' form.
                          Click(form, "btnReset")
                          Find(Of TextBox)(form, "txtAmount").Text = "10000"
                          Pick(form, "活期存款")
                      End Sub)
    End Sub

    Private Shared Sub AssertRefused(ByVal fill As Action(Of InterestCalculator))
        ' Each case gets its own new form, so input from one case cannot carry over into the next.
        Using form As InterestCalculator = Open()
            fill(form)
            Assert.Equal("系统提醒", CountMessage(form))
            ' Both result labels stay empty, so a refused count leaves no partial output.
            Assert.Equal("", Find(Of Label)(form, "lblInterest").Text)
            Assert.Equal("", Find(Of Label)(form, "lblCount").Text)
        End Using
    End Sub
End Class
