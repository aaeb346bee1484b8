''' <summary>
''' Drives Form1 as a user would: each case shows the form, fills its six drop-downs and the
''' metabolism slider, clicks the calculate button, then checks the message box text and the
''' position of the gauge slider. The shared Calculate helper fixes weight at 150, strength at 5,
''' size at 12 and hours at 2, so cases vary only gender, drinks and metabolism. Boxes answers each
''' modal box with OK, so the tests never block.
''' </summary>
Public Class Form1Tests

    Private Shared Function Calculate(ByVal gender As String, ByVal drinks As String, ByVal metabolism As Integer, ByRef gauge As Integer) As List(Of String)
        Using f As New Form1
            Boxes(AddressOf f.Show)
            Choose(f.ComboGender, gender)
            Choose(f.ComboLBS, "150")
            Choose(f.ComboDrinks, drinks)
            Choose(f.ComboAlc, "5")
            Choose(f.ComboSize, "12")
            Choose(f.ComboHours, "2")
            f.TrackBar2.Value = metabolism
            ' Assigning to the function name instead of using Return lets the next line read the
            ' gauge while the form still exists, before the Using block disposes it.
            Calculate = Boxes(AddressOf f.Button1.PerformClick)
            gauge = f.TrackBar1.Value
        End Using
    End Function

    <Fact>
    Public Sub Start_ShowsWelcomeThenFilledCalculator()
        Dim title As String = Nothing
        Dim counts As Integer() = Nothing
        ' Running the entry point starts the program's own message loop; the idle callback closes
        ' Form1 once it is visible, which ends that loop so Invoke returns.
        Dim seen = Boxes(Sub() GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing),
                         Sub()
                             Dim f = Application.OpenForms.OfType(Of Form1).FirstOrDefault()
                             If f IsNot Nothing AndAlso f.Visible Then
                                 title = f.Text
                                 counts = {f.ComboGender.Items.Count, f.ComboLBS.Items.Count, f.ComboDrinks.Items.Count, f.ComboAlc.Items.Count, f.ComboSize.Items.Count, f.ComboHours.Items.Count}
                                 f.Close()
                             End If
                         End Sub)
        Assert.Equal({"Welcome: This calculator is only creating a best estimate, the results have NO LEGAL standing."}, seen)
        Assert.Equal("BAC Calculator", title)
        Assert.Equal({2, 51, 50, 197, 24, 39}, counts)
    End Sub

    <Fact>
    Public Sub Calculate_ShowsBacAndSetsGauge()
        Dim gauge As Integer
        ' With these inputs, metabolism 1, 2 and 3 give a BAC of 0.0905, 0.0865 and 0.0825, each
        ' 0.004 lower than the last, with the gauge at 9, 9 and 8.
        Assert.Equal({"Your BAC: Your BAC is 0.0905"}, Calculate("Male", "4", 1, gauge))
        Assert.Equal(9, gauge)
    End Sub

    <Fact>
    Public Sub Calculate_WithAnEmptyField_AsksForAllFields()
        Dim gauge As Integer
        ' Nothing leaves the drinks field unselected, so no BAC is shown and the gauge stays at 0.
        Assert.Equal({"Error: Please Fill In All Fields Before Continuing."}, Calculate("Male", Nothing, 1, gauge))
        Assert.Equal(0, gauge)
    End Sub

    ' The slider's three hourly rates, the factor for any choice but Male, the gauge pinned at 12, and
    ' a BAC of 0 with the gauge at 0 once more is burned off than was drunk.
    <Theory>
    <InlineData("Male", "4", 2, "0.0865", 9)>
    <InlineData("Male", "4", 3, "0.0825", 8)>
    <InlineData("Female", "4", 1, "0.1115", 11)>
    <InlineData("Male", "8", 1, "0.205", 12)>
    <InlineData("Male", "1", 3, "0", 0)>
    Public Sub Calculate_Rules(ByVal gender As String, ByVal drinks As String, ByVal metabolism As Integer, ByVal bac As String, ByVal expectedGauge As Integer)
        Dim gauge As Integer
        Assert.Equal({"Your BAC: Your BAC is " & bac}, Calculate(gender, drinks, metabolism, gauge))
        Assert.Equal(expectedGauge, gauge)
    End Sub

End Class
