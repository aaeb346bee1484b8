Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboHours As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ComboAlc As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboDrinks As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboLBS As System.Windows.Forms.ComboBox
    Friend WithEvents ComboGender As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
	Private Sub InitializeComponent()
		Me.MainMenu1 = New System.Windows.Forms.MainMenu
		Me.MenuItem1 = New System.Windows.Forms.MenuItem
		Me.ComboGender = New System.Windows.Forms.ComboBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.ComboLBS = New System.Windows.Forms.ComboBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.ComboDrinks = New System.Windows.Forms.ComboBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.ComboAlc = New System.Windows.Forms.ComboBox
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.TrackBar2 = New System.Windows.Forms.TrackBar
		Me.Label8 = New System.Windows.Forms.Label
		Me.TrackBar1 = New System.Windows.Forms.TrackBar
		Me.Panel2 = New System.Windows.Forms.Panel
		Me.Panel3 = New System.Windows.Forms.Panel
		Me.Panel4 = New System.Windows.Forms.Panel
		Me.ComboSize = New System.Windows.Forms.ComboBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.ComboHours = New System.Windows.Forms.ComboBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Button1 = New System.Windows.Forms.Button
		Me.Label6 = New System.Windows.Forms.Label
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
		Me.MenuItem1.Text = "How Many Can I Have"
		Me.ComboGender.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
		Me.ComboGender.Location = New System.Drawing.Point(168, 4)
		Me.ComboGender.Size = New System.Drawing.Size(60, 21)
		Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(8, 8)
		Me.Label1.Size = New System.Drawing.Size(156, 20)
		Me.Label1.Text = "What is Your Gender?"
		Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
		Me.Label2.ForeColor = System.Drawing.Color.Black
		Me.Label2.Location = New System.Drawing.Point(8, 32)
		Me.Label2.Size = New System.Drawing.Size(156, 20)
		Me.Label2.Text = "Your Weight in LBS?"
		Me.ComboLBS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
		Me.ComboLBS.Location = New System.Drawing.Point(168, 28)
		Me.ComboLBS.Size = New System.Drawing.Size(60, 21)
		Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
		Me.Label3.ForeColor = System.Drawing.Color.Black
		Me.Label3.Location = New System.Drawing.Point(8, 56)
		Me.Label3.Size = New System.Drawing.Size(156, 20)
		Me.Label3.Text = "Number of Drinks?"
		Me.ComboDrinks.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
		Me.ComboDrinks.Location = New System.Drawing.Point(168, 52)
		Me.ComboDrinks.Size = New System.Drawing.Size(60, 21)
		Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
		Me.Label4.ForeColor = System.Drawing.Color.Black
		Me.Label4.Location = New System.Drawing.Point(8, 80)
		Me.Label4.Size = New System.Drawing.Size(156, 20)
		Me.Label4.Text = "% of Alcohol of Drink?"
		Me.ComboAlc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
		Me.ComboAlc.Location = New System.Drawing.Point(168, 76)
		Me.ComboAlc.Size = New System.Drawing.Size(60, 21)
		Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Panel1.Controls.Add(Me.Panel4)
		Me.Panel1.Controls.Add(Me.TrackBar2)
		Me.Panel1.Controls.Add(Me.Label8)
		Me.Panel1.Controls.Add(Me.TrackBar1)
		Me.Panel1.Controls.Add(Me.Panel2)
		Me.Panel1.Controls.Add(Me.Panel3)
		Me.Panel1.Controls.Add(Me.ComboSize)
		Me.Panel1.Controls.Add(Me.Label7)
		Me.Panel1.Controls.Add(Me.ComboHours)
		Me.Panel1.Controls.Add(Me.Label5)
		Me.Panel1.Controls.Add(Me.ComboAlc)
		Me.Panel1.Controls.Add(Me.Label4)
		Me.Panel1.Controls.Add(Me.Label2)
		Me.Panel1.Controls.Add(Me.Label3)
		Me.Panel1.Controls.Add(Me.ComboDrinks)
		Me.Panel1.Controls.Add(Me.ComboGender)
		Me.Panel1.Controls.Add(Me.ComboLBS)
		Me.Panel1.Controls.Add(Me.Label1)
		Me.Panel1.Controls.Add(Me.Button1)
		Me.Panel1.Location = New System.Drawing.Point(4, 24)
		Me.Panel1.Size = New System.Drawing.Size(232, 240)
		Me.TrackBar2.Location = New System.Drawing.Point(88, 152)
		Me.TrackBar2.Maximum = 3
		Me.TrackBar2.Minimum = 1
		Me.TrackBar2.Size = New System.Drawing.Size(64, 24)
		Me.TrackBar2.Value = 1
		Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
		Me.Label8.ForeColor = System.Drawing.Color.Black
		Me.Label8.Location = New System.Drawing.Point(8, 152)
		Me.Label8.Size = New System.Drawing.Size(76, 20)
		Me.Label8.Text = "Metabolism"
		Me.TrackBar1.Location = New System.Drawing.Point(4, 200)
		Me.TrackBar1.Maximum = 12
		Me.TrackBar1.Size = New System.Drawing.Size(224, 45)
		Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(192, Byte), CType(0, Byte))
		Me.Panel2.Location = New System.Drawing.Point(8, 180)
		Me.Panel2.Size = New System.Drawing.Size(92, 16)
		Me.Panel3.BackColor = System.Drawing.Color.Red
		Me.Panel3.Location = New System.Drawing.Point(140, 180)
		Me.Panel3.Size = New System.Drawing.Size(88, 16)
		Me.Panel4.BackColor = System.Drawing.Color.Yellow
		Me.Panel4.Location = New System.Drawing.Point(100, 180)
		Me.Panel4.Size = New System.Drawing.Size(40, 16)
		Me.ComboSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
		Me.ComboSize.Location = New System.Drawing.Point(168, 100)
		Me.ComboSize.Size = New System.Drawing.Size(60, 21)
		Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
		Me.Label7.ForeColor = System.Drawing.Color.Black
		Me.Label7.Location = New System.Drawing.Point(8, 104)
		Me.Label7.Size = New System.Drawing.Size(156, 20)
		Me.Label7.Text = "Ounces of Each Drink?"
		Me.ComboHours.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
		Me.ComboHours.Location = New System.Drawing.Point(168, 124)
		Me.ComboHours.Size = New System.Drawing.Size(60, 21)
		Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
		Me.Label5.ForeColor = System.Drawing.Color.Black
		Me.Label5.Location = New System.Drawing.Point(8, 128)
		Me.Label5.Size = New System.Drawing.Size(156, 20)
		Me.Label5.Text = "Hours of Drinking?"
		Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.Button1.Location = New System.Drawing.Point(160, 152)
		Me.Button1.Size = New System.Drawing.Size(68, 24)
		Me.Button1.Text = "Calculate"
		Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
		Me.Label6.ForeColor = System.Drawing.Color.White
		Me.Label6.Location = New System.Drawing.Point(8, 4)
		Me.Label6.Size = New System.Drawing.Size(228, 20)
		Me.Label6.Text = "Answer the Following Questions."
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.BackColor = System.Drawing.Color.Red
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.Label6)
		Me.Menu = Me.MainMenu1
		Me.MinimizeBox = False
		Me.Text = "BAC Calculator"

	End Sub

End Class
