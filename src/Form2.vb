''' <summary>
''' Estimates how many drinks a person can have before reaching a chosen blood alcohol level. On
''' load the form shows a disclaimer and fills the combo boxes with fixed value ranges. The button
''' handler reads those selections and converts body weight to blood volume. It then works out the
''' blood alcohol that one drink of the chosen size and strength adds, and divides the target level
''' plus the alcohol burned off over the chosen hours by that figure.
''' </summary>
Public Class Form2

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MsgBox("This calculator is only creating a best estimate, the results have NO LEGAL standing.", MsgBoxStyle.OkOnly, _
        "Welcome")

        ' The button handler reads its numbers from these lists, so they must be filled before any
        ' calculation.
        Call load_combos()

    End Sub

    Public Sub load_combos()

        'Call the combos to be loaded 
        'Alerts

        ComboLBS.Items.Clear()
        ComboGender.Items.Clear()
        ComboBAC.Items.Clear()
        ComboSize.Items.Clear()


        Dim i As Integer
        Dim amount As Double

        'lbs
        For i = 100 To 350 Step 5
            ' Weights run from 100 to 350 in steps of 5, giving 51 entries.
            Me.ComboLBS.Items.Add(i)
        Next

        For i = 1 To 40 Step 1
            ' Gives BAC entries from 0.01 to 0.40, stored as Doubles.
            Me.ComboBAC.Items.Add(i / 100)
        Next

        'gender
        Me.ComboGender.Items.Add("Male")
        Me.ComboGender.Items.Add("Female")

        ' A step of 0.5 is exact in binary floating point, so the end values 20 and 100 are both
        ' reached.
        For amount = 1 To 20 Step 0.5
            Me.ComboHours.Items.Add(amount)
        Next

        For amount = 2 To 100 Step 0.5
            Me.ComboAlc.Items.Add(amount)
        Next

        For i = 1 To 24 Step 1
            Me.ComboSize.Items.Add(i)
        Next

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Every combo must hold a selection, because each one feeds a number into the formula
        ' below.
        If ComboGender.SelectedItem = Nothing Or ComboLBS.SelectedItem = Nothing Or ComboSize.SelectedItem = Nothing Or ComboAlc.SelectedItem = Nothing Or ComboBAC.SelectedItem = Nothing Or ComboHours.SelectedItem = Nothing Then
            MsgBox("Please Fill In All Fields Before Continuing.", MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If

        Dim met As Double

        ' Sets the per-hour burn-off rate; a value outside 1 to 3 leaves it at 0, so the hours add
        ' nothing.
        Select Case TrackBar2.Value

            Case 1
                met = 0.012
            Case 2
                met = 0.014
            Case 3
                met = 0.016


        End Select


        Dim BAC2, standard As Double
        Dim gender, lbs, metabolised, hours As Double
        Dim bodyweight_kilogram, volumeofbloodinbody_liter, volumeofbloodinbody_milliliter, alcoholgrams_per_milliliter As Double
        Dim percentalcohol, totalBAC, drinks As Double

        BAC2 = Me.ComboBAC.SelectedItem
        lbs = Me.ComboLBS.SelectedItem
        hours = Me.ComboHours.SelectedItem

        metabolised = (hours * met)


        ' Any selection other than Male gets the female factor.
        If Me.ComboGender.SelectedItem = "Male" Then
            gender = 0.58
        Else : gender = 0.49
        End If

        bodyweight_kilogram = lbs / 2.2046
        volumeofbloodinbody_liter = bodyweight_kilogram * gender
        volumeofbloodinbody_milliliter = (volumeofbloodinbody_liter * 1000)
        ' Example: a 180 lb male gives 81.65 kg and 47,356 ml, so standard is 0.0398 per unit of
        ' size, or 0.477 at size 12.
        alcoholgrams_per_milliliter = 23.36 / volumeofbloodinbody_milliliter
        percentalcohol = alcoholgrams_per_milliliter * 0.806
        standard = (percentalcohol * 100) * ComboSize.SelectedItem

        totalBAC = (BAC2 + metabolised)

        ' Continuing: a BAC of 0.08 plus 2 hours at rate 0.016 gives 0.112. A strength of 5 scales
        ' 0.477 to 0.0239, so the result is about 4.70 drinks.
        drinks = (totalBAC / (standard * (Me.ComboAlc.SelectedItem / 100)))
        MsgBox("Drinks you can have : " & System.Math.Round(drinks, 2).ToString, MsgBoxStyle.OkOnly, "# of Drinks")

    End Sub
End Class
