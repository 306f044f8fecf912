''' <summary>
''' A Windows Forms calculator for simple bank deposit interest. Choosing a deposit type in dropYear
''' fills in a preset annual rate and term. It then switches the form to month-based or day-based
''' entry through MonthInterest or DayInterest, and chkDay holds which mode is active. btnCount
''' checks the inputs and computes interest as amount × days × rate / 36000, treating the rate as a
''' yearly percentage over a 360-day year and a month as 30 days. btnReset clears the inputs and
''' selections.
''' </summary>
Public Class InterestCalculator

    Private Sub InterestCalculator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Items are the strings "1" to "60", so index n holds n+1 months; dropYear relies on this
        ' when it presets terms.
        For i As Integer = 1 To 60
            dropMounth.Items.Add(i.ToString)
        Next
        dropMounth.SelectedIndex = 0
        ' DropDownList stops free typing, so any selected item parses as an integer in btnCount.
        dropMounth.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Text = DateTime.Today.Year.ToString + "年最新银行利率计算器"
        lblCount.Text = String.Empty
        lblInterest.Text = String.Empty

    End Sub


    Private Sub btnCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCount.Click

        '数据合法性判定
        If Not IsDecimal(txtAmount.Text) Then
            MessageBox.Show("存款金额请输入数字", "系统提醒", MessageBoxButtons.OK, MessageBoxIcon.Question)
            Exit Sub
        End If             '判定是否为数字
        If Not IsDecimal(txtNumber.Text) Then
            MessageBox.Show("存款利率请输入数字", "系统提醒", MessageBoxButtons.OK, MessageBoxIcon.Question)
            Exit Sub
        End If            '判定是否为数字
        ' When nothing is selected, SelectedItem is Nothing, which counts as empty here.
        If String.IsNullOrEmpty(dropYear.SelectedItem) Then
            MessageBox.Show("请选择存款方式", "系统提醒", MessageBoxButtons.OK, MessageBoxIcon.Question)
            Exit Sub
        End If          '判定是否选择存款方式
        ' Day mode uses the typed day count directly, while month mode converts months to days at
        ' 30 each.
        If chkDay.Checked Then

            If Not IsNumber(txtDay.Text.Trim) Then
                MessageBox.Show("存款的天数只能为整数", "系统提醒", MessageBoxButtons.OK, MessageBoxIcon.Question)
                Exit Sub
            End If                '计算天数
            ' Example: 10000 at 1.49 for 7 days gives 10000*7*1.49/36000 ≈ 2.897 interest and a
            ' total of 10002.897. The "##.###" format keeps at most three decimals, drops trailing
            ' zeros and shows a zero result as empty.
            lblCount.Text = (Decimal.Parse(txtAmount.Text) + (Decimal.Parse(txtAmount.Text) * Integer.Parse(txtDay.Text) * Decimal.Parse(txtNumber.Text) / 36000)).ToString("##.###")
            lblInterest.Text = ((Decimal.Parse(txtAmount.Text) * Integer.Parse(txtDay.Text) * Decimal.Parse(txtNumber.Text)) / 36000).ToString("##.###")

        Else

            If String.IsNullOrEmpty(dropMounth.SelectedItem) Then
                MessageBox.Show("请选择存款周期", "系统提醒", MessageBoxButtons.OK, MessageBoxIcon.Question)
                Exit Sub
            End If             '判定是否选择存款期
            ' Example: 10000 at 3.5 for "12" months gives 10000*12*30*3.5/36000 = 350 interest and
            ' a total of 10350.
            lblCount.Text = (Decimal.Parse(txtAmount.Text) + (Decimal.Parse(txtAmount.Text) * Integer.Parse(dropMounth.SelectedItem.ToString) * 30 * Decimal.Parse(txtNumber.Text) / 36000)).ToString("##.###")
            lblInterest.Text = ((Decimal.Parse(txtAmount.Text) * Integer.Parse(dropMounth.SelectedItem.ToString) * 30 * Decimal.Parse(txtNumber.Text)) / 36000).ToString("##.###")
        End If  '是否按日计算
    End Sub


    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        txtAmount.Text = String.Empty
        txtNumber.Text = String.Empty
        lblCount.Text = String.Empty
        lblInterest.Text = String.Empty
        dropMounth.SelectedIndex = -1
        dropYear.SelectedIndex = -1
    End Sub


    ''' <summary>
    ''' Each fixed-term case picks the month index that matches its term (index 11 is "12" months)
    ''' and locks the form into month mode. Agreement and notice deposits keep whatever term is set
    ''' and allow day mode. Unknown items only clear the rate.
    ''' </summary>
    Private Sub dropYear_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dropYear.SelectedValueChanged
        Select Case dropYear.SelectedItem
            Case "活期存款"
                ' With Option Strict off, the number is converted to text implicitly.
                txtNumber.Text = 0.5
                Call MonthInterest()

            Case "三月整存整取"
                txtNumber.Text = 3.1
                dropMounth.SelectedIndex = 2
                Call MonthInterest()

            Case "半年整存整取"
                txtNumber.Text = 3.3
                dropMounth.SelectedIndex = 5
                Call MonthInterest()

            Case "一年整存整取"
                txtNumber.Text = 3.5
                dropMounth.SelectedIndex = 11
                Call MonthInterest()

            Case "二年整存整取"
                txtNumber.Text = 4.4
                dropMounth.SelectedIndex = 23
                Call MonthInterest()

            Case "三年整存整取"
                txtNumber.Text = 5
                dropMounth.SelectedIndex = 35
                Call MonthInterest()

            Case "五年整存整取"
                txtNumber.Text = 5.5
                dropMounth.SelectedIndex = 59
                Call MonthInterest()

            Case "一年零存整取 整存零取 存本取息"
                txtNumber.Text = 3.1
                dropMounth.SelectedIndex = 11
                Call MonthInterest()

            ' These types have no two-year rate of their own, so two years takes the one-year rate.
            Case "二年零存整取 整存零取 存本取息"
                txtNumber.Text = 3.1
                dropMounth.SelectedIndex = 23
                Call MonthInterest()

            Case "三年零存整取 整存零取 存本取息"
                txtNumber.Text = 3.3
                dropMounth.SelectedIndex = 35
                Call MonthInterest()

            Case "五年零存整取 整存零取 存本取息"
                txtNumber.Text = 3.5
                dropMounth.SelectedIndex = 59
                Call MonthInterest()

            Case "协定存款"
                txtNumber.Text = 1.31
                Call DayInterest()
            Case "一天通知存款"
                txtNumber.Text = 0.95
                Call DayInterest()

            Case "七天通知存款"
                txtNumber.Text = 1.49
                Call DayInterest()

            Case Else
                txtNumber.Text = String.Empty
        End Select
    End Sub
    ''' <summary>
    ''' Ticking chkDay also raises chkDay_CheckedChanged, which sets the same panels, so the order
    ''' of these steps does not matter.
    ''' </summary>
    Protected Sub DayInterest()
        Panel1.Visible = False
        Panel2.Visible = True
        chkDay.Checked = True
        chkDay.Enabled = True
    End Sub
    ''' <summary>
    ''' Disabling chkDay stops fixed-term deposits from being switched to a day count.
    ''' </summary>
    Protected Sub MonthInterest()
        Panel1.Visible = True
        Panel2.Visible = False
        chkDay.Checked = False
        chkDay.Enabled = False
    End Sub
    ''' <summary>
    ''' Integer.TryParse rejects decimals and values outside Int32, which the later Integer.Parse of
    ''' the day count would otherwise throw on.
    ''' </summary>
    Protected Function IsNumber(ByVal strNumber As String) As Boolean
        Dim ret As Integer
        Return Integer.TryParse(strNumber, ret)
    End Function
    Protected Function IsDecimal(ByVal strNumber As String) As Boolean
        Dim ret As Decimal
        Return Decimal.TryParse(strNumber, ret)
    End Function

    ''' <summary>
    ''' Keeps the panels in step when the box is toggled by hand: Panel1 is the month-mode panel and
    ''' Panel2 the day-mode one, matching MonthInterest and DayInterest.
    ''' </summary>
    Private Sub chkDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDay.CheckedChanged
        If chkDay.Checked Then
            Panel1.Visible = False
            Panel2.Visible = True
        Else
            Panel1.Visible = True
            Panel2.Visible = False
        End If
    End Sub
End Class
