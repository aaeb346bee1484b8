''' <summary>
''' Windows form that estimates blood alcohol content from drop-down choices. Loading shows a
''' disclaimer and fills the combo boxes. The button handler checks that all six choices are made,
''' then works from weight, gender, drinks, size and alcohol percentage, subtracts an hourly
''' burn-off rate picked by TrackBar2, and shows the result as a message and on TrackBar1. A menu
''' item opens Form2.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MsgBox("This calculator is only creating a best estimate, the results have NO LEGAL standing.", MsgBoxStyle.OkOnly, "Welcome")
        Call load_combos()

    End Sub

    'Sub loads the drop down combo boxes with data
    Public Sub load_combos()
        Me.ComboLBS.Items.Clear()
        Me.ComboGender.Items.Clear()
        Me.ComboDrinks.Items.Clear()
        Me.ComboSize.Items.Clear()
        ' Weights run from 100 to 350 in steps of 5. Hours run from 1 to 20 and alcohol
        ' percentages from 2 to 100, both in half steps.
        For A As Integer = 100 To 350 Step 5
            Me.ComboLBS.Items.Add(A)
        Next
        For A As Integer = 1 To 50 Step 1
            Me.ComboDrinks.Items.Add(A)
        Next
        Me.ComboGender.Items.Add("Male")
        Me.ComboGender.Items.Add("Female")
        For A As Double = 1 To 20 Step 0.5
            Me.ComboHours.Items.Add(A)
        Next
        For A As Double = 2 To 100 Step 0.5
            Me.ComboAlc.Items.Add(A)
        Next
        For A As Integer = 1 To 24 Step 1
            Me.ComboSize.Items.Add(A)
        Next
    End Sub

    'Button Click Event, calculates the BAC
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim BACMULT As Double
        ' If any one of the six selections is empty, the user sees an error and nothing is
        ' calculated.
        If ((ComboGender.SelectedItem = Nothing) Or (ComboLBS.SelectedItem = Nothing) Or (ComboSize.SelectedItem = Nothing) Or (ComboAlc.SelectedItem = Nothing) Or (ComboDrinks.SelectedItem = Nothing) Or (ComboHours.SelectedItem = Nothing)) Then
            MsgBox("Please Fill In All Fields Before Continuing.", MsgBoxStyle.OkOnly, "Error")
        Else
            ' A TrackBar2 value other than 1 to 3 leaves BACMULT at 0, so no burn-off is
            ' subtracted.
            Select Case Me.TrackBar2.Value
                Case 1
                    BACMULT = 0.012
                Case 2
                    BACMULT = 0.014
                Case 3
                    BACMULT = 0.016

            End Select
            Dim LBS As Double
            Dim DRINKS, PUREDRINKS As Double
            LBS = CDbl(Me.ComboLBS.SelectedItem)
            DRINKS = CDbl(Me.ComboDrinks.SelectedItem)
            Dim BLOODGL, GV, WV, WVINK, WGT, GL, HR, DRKLO, TOTMET, BAC, BACFOR As Double
            PUREDRINKS = CDbl(DRINKS * (Me.ComboAlc.SelectedItem / 100))
            HR = CDbl(ComboHours.SelectedItem)
            TOTMET = HR * BACMULT
            If ComboGender.SelectedItem = "Male" Then
                GV = 0.58
            Else
                GV = 0.49
            End If
            ' For example, 154 lbs becomes 69.85 kg, and ×0.58 ×1000 gives 40515. Then 23.36/40515
            ' ×0.806 ×100 ×12 (size) ≈ 0.558. Four drinks at 5% give 0.2 pure, so BAC ≈ 0.1115,
            ' minus 2 h ×0.014 leaves ≈ 0.0835.
            WV = LBS / 2.2046
            WVINK = WV * GV
            WGT = WVINK * 1000
            GL = 23.36 / WGT
            BLOODGL = GL * 0.806
            DRKLO = BLOODGL * 100 * ComboSize.SelectedItem
            BAC = DRKLO * PUREDRINKS
            BACFOR = BAC - TOTMET
            ' When more is burned off than was drunk, the BAC is 0.
            If BACFOR < 0 Then BACFOR = 0
            MsgBox("Your BAC is " & Math.Round(BACFOR, 4).ToString, MsgBoxStyle.OkOnly, "Your BAC")
            ' TrackBar1 shows the BAC in hundredths, capped at 12, so 0.0835 shows as 8.
            If (100 * (BACFOR) < 12) Then
                TrackBar1.Value = Math.Round(100 * (BACFOR), 0)
            Else
                TrackBar1.Value = 12
            End If
        End If
    End Sub

    'Menu Click Event, opens the How Many Can I Have window
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Each click opens a new Form2 window.
        Dim HowMany As New Form2
        HowMany.Show()
    End Sub

End Class
