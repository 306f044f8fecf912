Imports vbProjectTest

' Each test drives the program's own form through its controls, as a user would.
Public Class InterestCalculatorTests

    Private Shared Function Open() As InterestCalculator
        Dim form As New InterestCalculator()
        form.Show()
        Return form
    End Function

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub StartShowsTitleAndMonths()
        Using form As InterestCalculator = Open()
            Assert.Equal(DateTime.Today.Year.ToString + "年最新银行利率计算器", form.Text)
            Dim months As ComboBox = Find(Of ComboBox)(form, "dropMounth")
            Assert.Equal(60, months.Items.Count)
            Assert.Equal("1", months.SelectedItem)
            Assert.Equal("60", months.Items(59))
        End Using
    End Sub
End Class
