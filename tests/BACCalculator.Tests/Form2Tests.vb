''' <summary>
''' Opens Form2 through Form1's menu, as the program does, then fills gender, weight, target BAC,
''' strength, size, hours and the metabolism slider before clicking calculate, and checks the boxes
''' shown. Weight 150, strength 5, size 12 and hours 2 stay fixed across cases, so only gender,
''' target and metabolism vary.
''' </summary>
Public Class Form2Tests

    ' Opens Form2 as the program does, through Form1's menu item; seen gets the boxes shown on the way.
    Private Shared Function Opened(ByVal main As Form1, ByRef seen As List(Of String)) As Form2
        Boxes(AddressOf main.Show)
        seen = Boxes(AddressOf main.MenuItem1.PerformClick)
        Return Application.OpenForms.OfType(Of Form2).Single()
    End Function

    Private Shared Function Calculate(ByVal gender As String, ByVal target As String, ByVal metabolism As Integer) As List(Of String)
        Dim seen As List(Of String) = Nothing
        Using main As New Form1, f As Form2 = Opened(main, seen)
            Choose(f.ComboGender, gender)
            Choose(f.ComboLBS, "150")
            Choose(f.ComboBAC, target)
            Choose(f.ComboAlc, "5")
            Choose(f.ComboSize, "12")
            Choose(f.ComboHours, "2")
            f.TrackBar2.Value = metabolism
            Return Boxes(AddressOf f.Button1.PerformClick)
        End Using
    End Function

    <Fact>
    Public Sub Menu_OpensHowManyWithWelcomeAndFilledFields()
        Dim seen As List(Of String) = Nothing
        Using main As New Form1, f As Form2 = Opened(main, seen)
            Assert.Equal({"Welcome: This calculator is only creating a best estimate, the results have NO LEGAL standing."}, seen)
            Assert.True(f.Visible)
            Assert.Equal("How Many Can I Have", f.Text)
            ' Form2 has no drinks drop-down; its target BAC list is checked separately and starts
            ' at 0.01.
            Assert.Equal({2, 51, 197, 24, 39}, {f.ComboGender.Items.Count, f.ComboLBS.Items.Count, f.ComboAlc.Items.Count, f.ComboSize.Items.Count, f.ComboHours.Items.Count})
            Assert.Equal("0.01", f.ComboBAC.Items(0).ToString())
        End Using
    End Sub

    <Fact>
    Public Sub Calculate_ShowsDrinksYouCanHave()
        ' At a 0.08 target, metabolism 1, 2 and 3 allow 3.63, 3.77 and 3.91 drinks, each 0.14 more
        ' than the last, while Female at metabolism 1 allows 3.07.
        Assert.Equal({"# of Drinks: Drinks you can have : 3.63"}, Calculate("Male", "0.08", 1))
    End Sub

    <Fact>
    Public Sub Calculate_WithAnEmptyField_AsksForAllFields()
        ' Nothing leaves the target BAC unselected, so the all-fields error appears in place of a
        ' count.
        Assert.Equal({"Error: Please Fill In All Fields Before Continuing."}, Calculate("Male", Nothing, 1))
    End Sub

    ' The slider's three hourly rates and the factor for any choice but Male.
    <Theory>
    <InlineData("Male", 2, "3.77")>
    <InlineData("Male", 3, "3.91")>
    <InlineData("Female", 1, "3.07")>
    Public Sub Calculate_Rules(ByVal gender As String, ByVal metabolism As Integer, ByVal drinks As String)
        Assert.Equal({"# of Drinks: Drinks you can have : " & drinks}, Calculate(gender, "0.08", metabolism))
    End Sub

End Class
