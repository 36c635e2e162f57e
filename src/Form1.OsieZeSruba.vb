' Sizes the servo drive for two screw-driven axes. Each Calculate handler reads load, travel,
' time, screw and friction data from text boxes, derives screw torque, speed and power, and writes
' servo power, motor torque and gear ratio back. The paired Check handler takes a user-chosen
' ratio and recomputes motor speed and torque from its axis's stored screw rpm and torque. Both
' axes share the status label as a gate: Calculate sets it to "Obliczono", and Check accepts only
' that state and always resets it to "Czeka". Text is converted to Double implicitly, so
' non-numeric input raises an exception.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both axes share this label as the calculated/waiting flag that the Check handlers read.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox

#Region "deklaracje"

    'pierwsza os ze sruba
    Dim pi As Double
    ''' <summary>
    ''' g enters the friction and weight terms of the axial force, and pi converts between rad/s,
    ''' rpm and screw circumference.
    ''' </summary>
    Dim g As Double
    Dim masa2 As Double
    Dim droga2 As Double
    Dim czas2 As Double
    Dim predkosc2 As Double
    Dim wsptarcia2 As Double
    Dim mocserwa2 As Double
    Dim moment2 As Double
    Dim przelozenie2 As Double
    ''' <summary>
    ''' The second axis's check also reuses przelspr2, predkoscspr2 and momentspr2, so they hold the
    ''' latest check of either axis.
    ''' </summary>
    Dim przelspr2 As Double
    Dim predkoscspr2 As Double
    Dim momentspr2 As Double
    Dim a2 As Double
    Dim vk2 As Double
    Dim omega2 As Double
    Dim f2 As Double
    Dim pr2 As Double
    Dim M2 As Double
    Dim sredsruby As Double
    Dim skoksruby As Double
    Dim tarciesruby As Double


    'druga os ze sruba
    Dim masa3 As Double
    Dim droga3 As Double
    Dim czas3 As Double
    Dim predkosc3 As Double
    Dim wsptarcia3 As Double
    Dim mocserwa3 As Double
    Dim moment3 As Double
    Dim przelozenie3 As Double
    Dim a3 As Double
    Dim vk3 As Double
    Dim omega3 As Double
    Dim f3 As Double
    Dim pr3 As Double
    Dim M3 As Double
    Dim sredsruby1 As Double
    Dim skoksruby1 As Double
    Dim tarciesruby1 As Double


#End Region

#Region "obliczenia"


    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        'pierwsza os ze sruba

        If TextBox36.Text = "podaj" Or TextBox35.Text = "podaj" Or TextBox34.Text = "podaj" Or TextBox38.Text = "podaj" Or TextBox37.Text = "podaj" Then
            ' Only the untouched placeholder "podaj" in the mass, distance, time, diameter and
            ' pitch boxes is caught here; friction, speed and ratio boxes go straight to
            ' conversion.
            MsgBox("Wartości promienia,drogi,czasu i prędkości muszą być różne od zera", MsgBoxStyle.OkOnly, "Uwaga")
            Exit Sub

        Else

            masa2 = TextBox36.Text
            ' Distance, diameter and pitch are entered in millimetres and divided by 1000 to get
            ' metres.
            droga2 = TextBox35.Text / 1000
            czas2 = TextBox34.Text
            tarciesruby = TextBox33.Text
            predkosc2 = TextBox32.Text
            wsptarcia2 = TextBox31.Text
            sredsruby = TextBox38.Text / 1000
            skoksruby = TextBox37.Text / 1000

            ' Triangular speed profile: accelerate for half the time and brake for the other half,
            ' so s = a*t²/4. For example, 100 mm in 1 s gives a = 4*0.1/1 = 0.4 m/s².
            a2 = 4 * droga2 / (czas2 * czas2)
            ' Axial force is inertia plus sliding friction, which is mass times g times the
            ' friction coefficient.
            f2 = masa2 * a2 + masa2 * g * wsptarcia2
            ' Lead angle is pitch over circumference; a 5 mm pitch on a 16 mm screw gives
            ' atan(0.0995), about 5.7 degrees.
            Dim kat As Double = Math.Atan(skoksruby / (sredsruby * pi))
            ' Screw torque scales the axial force by the cosine of the lead angle, the screw
            ' friction value and the screw radius.
            M2 = f2 * Math.Cos(kat) * tarciesruby * sredsruby / 2
            ' Peak speed is reached at half time: 0.4 m/s² * 1 s / 2 = 0.2 m/s.
            vk2 = a2 * czas2 / 2
            ' Speed over pitch gives screw revolutions per second; times 2*pi it is rad/s, which
            ' n = omega*30/pi turns into screw rpm.
            omega2 = 2 * pi * vk2 / skoksruby
            ' With 0.2 m/s and a 5 mm pitch, omega is about 251.3 rad/s, which gives 2400 rpm.
            pr2 = omega2 * 30 / pi
            ' Ratio is motor speed over screw rpm, e.g. 3000/2400 = 1.25. Format rounds it to two
            ' decimals as culture-formatted text, and the assignment converts it back, so the
            ' rounded value feeds the torque below.
            przelozenie2 = Format(predkosc2 / pr2, ".00")
            ' Power is screw torque times angular speed.
            mocserwa2 = Format(M2 * omega2, ".00")
            moment2 = Format(M2 / przelozenie2, ".00")

            TextBox30.Text = mocserwa2
            TextBox29.Text = moment2
            TextBox28.Text = przelozenie2
            ' Opens the gate for the check handler of either axis.
            ToolStripStatusLabel1.Text = "Obliczono"

        End If

    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        ' This passes after a calculation of either axis, since both set the same label.
        If ToolStripStatusLabel1.Text = "Obliczono" Then
            If TextBox27.Text <> "sprawdź" Then
                przelspr2 = TextBox27.Text
                ' Motor speed needed with the chosen ratio is screw rpm times ratio, e.g. 2400 *
                ' 1.5 = 3600.
                predkoscspr2 = Format(pr2 * przelspr2, ".00")
                momentspr2 = Format(M2 / przelspr2, ".00")

                TextBox26.Text = predkoscspr2
                TextBox25.Text = momentspr2
            Else
                MsgBox("Wpisz wartość przełożenia zadanego", MsgBoxStyle.OkOnly, "Uwaga")
            End If

        Else
            MsgBox("Nacisnij oblicz", MsgBoxStyle.OkOnly, "Uwaga")

        End If

        ' The reset runs on every path, including after the messages, so any further check needs a
        ' new calculation.
        ToolStripStatusLabel1.Text = "Czeka"

    End Sub


#End Region

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

    End Sub

    Private Sub BrakToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrakToolStripMenuItem.Click

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        'druga os ze sruba

        If TextBox52.Text = "podaj" Or TextBox51.Text = "podaj" Or TextBox50.Text = "podaj" Or TextBox39.Text = "podaj" Or TextBox47.Text = "podaj" Then
            MsgBox("Wartości promienia,drogi,czasu i prędkości muszą być różne od zera", MsgBoxStyle.OkOnly, "Uwaga")
            Exit Sub

        Else

            masa3 = TextBox52.Text
            droga3 = TextBox51.Text / 1000
            czas3 = TextBox50.Text
            tarciesruby1 = TextBox49.Text
            predkosc3 = TextBox48.Text
            wsptarcia3 = TextBox46.Text
            sredsruby1 = TextBox39.Text / 1000
            skoksruby1 = TextBox47.Text / 1000

            a3 = 4 * droga3 / (czas3 * czas3)
            ' Unlike the first axis, the full load weight m*g is added on top of the inertia and
            ' friction terms.
            f3 = masa3 * a3 + masa3 * g * wsptarcia3 + masa3 * g
            Dim kat As Double = Math.Atan(skoksruby1 / (sredsruby1 * pi))
            M3 = f3 * Math.Cos(kat) * tarciesruby1 * sredsruby1 / 2
            vk3 = a3 * czas3 / 2
            omega3 = 2 * pi * vk3 / skoksruby1
            pr3 = omega3 * 30 / pi
            ' Ratio, power and motor torque follow the same steps as the first axis, using this
            ' axis's rpm and screw torque.
            przelozenie3 = Format(predkosc3 / pr3, ".00")
            mocserwa3 = Format(M3 * omega3, ".00")
            moment3 = Format(M3 / przelozenie3, ".00")

            TextBox45.Text = mocserwa3
            TextBox44.Text = moment3
            TextBox43.Text = przelozenie3
            ToolStripStatusLabel1.Text = "Obliczono"

        End If


    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click


        If ToolStripStatusLabel1.Text = "Obliczono" Then
            If TextBox42.Text <> "sprawdź" Then
                ' This writes into the first axis's check fields, which this axis reuses.
                przelspr2 = TextBox42.Text
                predkoscspr2 = Format(pr3 * przelspr2, ".00")
                momentspr2 = Format(M3 / przelspr2, ".00")

                TextBox41.Text = predkoscspr2
                TextBox40.Text = momentspr2
            Else
                MsgBox("Wpisz wartość przełożenia zadanego", MsgBoxStyle.OkOnly, "Uwaga")
            End If

        Else
            MsgBox("Nacisnij oblicz", MsgBoxStyle.OkOnly, "Uwaga")

        End If

        ' As on the first axis, every path leaves the gate closed until the next calculation.
        ToolStripStatusLabel1.Text = "Czeka"
    End Sub



    Private Sub WyjścieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WyjścieToolStripMenuItem.Click
        Me.Close()
    End Sub

End Class
