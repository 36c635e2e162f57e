' Sizes a drive for two axes, a horizontal one and a vertical one, and checks a chosen gear ratio
' against each result. The Oblicz buttons (Button1, Button4) read a text-box column into fields
' and derive acceleration, force, torque, power and gear ratio. The check buttons (Button2,
' Button3) then reuse the stored rpm and torque. They run only while the status label reads
' "Obliczono", and each check resets it to "Czeka". Open and Save move a fixed 28-line parameter
' file between the fields and the text boxes, storing lengths in millimetres and keeping them in
' metres in memory.
Option Strict Off

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox

#Region "deklaracje"

    ''' <summary>
    ''' Path of the last opened or saved file, shared by the load, save and recent-file handlers.
    ''' </summary>
    Dim nazwa As String

    'pierwsza os
    Dim masa As Double
    ''' <summary>
    ''' Stored in metres: the loaders and the calculation divide the millimetre input by 1000.
    ''' </summary>
    Dim droga As Double
    Dim czas As Double
    Dim promien As Double
    Dim predkosc As Double
    Dim wsptarcia As Double
    Dim mocserwa As Double
    Dim moment As Double
    Dim przelozenie As Double
    Dim przelspr As Double
    Dim predkoscspr As Double
    Dim momentspr As Double
    ''' <summary>
    ''' Intermediate results of the last calculation (acceleration, force, torque, peak speed,
    ''' angular speed, rpm); pr and M are reused by the check button.
    ''' </summary>
    Dim a As Double
    Dim f As Double
    Dim M As Double
    Dim vk As Double
    Dim omega As Double
    Dim pr As Double

    'druga os, pionowa
    Dim masa1 As Double
    ''' <summary>
    ''' Same layout as the first axis; the vertical axis also lifts the load's weight.
    ''' </summary>
    Dim droga1 As Double
    Dim czas1 As Double
    Dim promien1 As Double
    Dim predkosc1 As Double
    Dim wsptarcia1 As Double
    Dim mocserwa1 As Double
    Dim moment1 As Double
    Dim przelozenie1 As Double
    Dim przelspr1 As Double
    Dim predkoscspr1 As Double
    Dim momentspr1 As Double
    Dim a1 As Double
    Dim f1 As Double
    Dim M1 As Double
    Dim vk1 As Double
    Dim omega1 As Double
    Dim pr1 As Double

#End Region

    Private Sub OtwórzPlikToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtwórzPlikToolStripMenuItem.Click
        OpenFileDialog1.ShowDialog()

    End Sub

    Private Sub ZapiszPlikToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZapiszPlikToolStripMenuItem.Click
        SaveFileDialog1.ShowDialog()

    End Sub


    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        nazwa = OpenFileDialog1.FileName
        ' File number 1 is shared by every handler that touches files, so only one file can be
        ' open at a time.
        FileOpen(1, nazwa, OpenMode.Input)
        Try
            ' The Replace turns dot decimals into commas before the implicit String-to-Double
            ' conversion, matching WriteLine's dot output under a comma-decimal culture.
            masa = Replace(LineInput(1), ".", ",")
            droga = Replace(LineInput(1), ".", ",") / 1000
            czas = Replace(LineInput(1), ".", ",")
            promien = Replace(LineInput(1), ".", ",") / 1000
            predkosc = Replace(LineInput(1), ".", ",")
            wsptarcia = Replace(LineInput(1), ".", ",")

            masa1 = Replace(LineInput(1), ".", ",")
            droga1 = Replace(LineInput(1), ".", ",") / 1000
            czas1 = Replace(LineInput(1), ".", ",")
            promien1 = Replace(LineInput(1), ".", ",") / 1000
            predkosc1 = Replace(LineInput(1), ".", ",")
            wsptarcia1 = Replace(LineInput(1), ".", ",")

            masa2 = Replace(LineInput(1), ".", ",")
            droga2 = Replace(LineInput(1), ".", ",") / 1000
            czas2 = Replace(LineInput(1), ".", ",")
            tarciesruby = Replace(LineInput(1), ".", ",")
            predkosc2 = Replace(LineInput(1), ".", ",")
            wsptarcia2 = Replace(LineInput(1), ".", ",")
            sredsruby = Replace(LineInput(1), ".", ",") / 1000
            skoksruby = Replace(LineInput(1), ".", ",") / 1000

            masa3 = Replace(LineInput(1), ".", ",")
            droga3 = Replace(LineInput(1), ".", ",") / 1000
            czas3 = Replace(LineInput(1), ".", ",")
            tarciesruby1 = Replace(LineInput(1), ".", ",")
            predkosc3 = Replace(LineInput(1), ".", ",")
            wsptarcia3 = Replace(LineInput(1), ".", ",")
            sredsruby1 = Replace(LineInput(1), ".", ",") / 1000
            skoksruby1 = Replace(LineInput(1), ".", ",") / 1000

            ' Lengths go back to millimetres for display; for example, 0.5 m becomes 500.
            TextBox1.Text = masa
            TextBox2.Text = droga * 1000
            TextBox3.Text = czas
            TextBox4.Text = promien * 1000
            TextBox5.Text = predkosc
            TextBox6.Text = wsptarcia
            TextBox24.Text = masa1
            TextBox23.Text = droga1 * 1000
            TextBox22.Text = czas1
            TextBox21.Text = promien1 * 1000
            TextBox20.Text = predkosc1
            TextBox19.Text = wsptarcia1
            TextBox36.Text = masa2
            TextBox35.Text = droga2 * 1000
            TextBox34.Text = czas2
            TextBox33.Text = tarciesruby
            TextBox32.Text = predkosc2
            TextBox31.Text = wsptarcia2
            TextBox38.Text = sredsruby * 1000
            TextBox37.Text = skoksruby * 1000
            TextBox52.Text = masa3
            TextBox51.Text = droga3 * 1000
            TextBox50.Text = czas3
            TextBox49.Text = tarciesruby1
            TextBox48.Text = predkosc3
            TextBox46.Text = wsptarcia3
            TextBox39.Text = sredsruby1 * 1000
            TextBox47.Text = skoksruby1 * 1000
        Finally
            ' Closes the file even if a line is missing or fails to convert, though the exception
            ' still propagates.
            FileClose(1)
        End Try
        ' The path is kept as the text of the recent-file item, which reloads it later.
        BrakToolStripMenuItem.Text = nazwa
        BrakToolStripMenuItem.Enabled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' "podaj" is the placeholder text; only mass, travel, time and radius are checked, so
        ' other text still fails at conversion.
        If TextBox4.Text = "podaj" Or TextBox3.Text = "podaj" Or TextBox2.Text = "podaj" Or TextBox1.Text = "podaj" Then
            MsgBox("Wartości promienia,drogi,czasu i prędkości muszą być różne od zera", MsgBoxStyle.OkOnly, "Uwaga")
            Exit Sub
        End If

        masa = TextBox1.Text
        droga = TextBox2.Text / 1000
        czas = TextBox3.Text
        promien = TextBox4.Text / 1000
        predkosc = TextBox5.Text
        wsptarcia = TextBox6.Text

        ' Triangular speed profile: half the time accelerating, half braking, so s = a·t²/4.
        ' Example: 500 mm in 1 s gives a = 4·0.5/1 = 2 m/s².
        a = (4 * droga) / (czas * czas)
        ' Inertial force plus friction, m·g·μ. With m = 10 and μ = 0.1: 20 + 9.81 = 29.81 N.
        f = (masa * a) + (masa * g * wsptarcia)
        M = f * promien
        ' Peak speed at mid-travel: 2·1/2 = 1 m/s. With a 50 mm radius, omega = 20 rad/s.
        vk = (a * czas) / 2
        omega = vk / promien
        ' Rad/s to rpm: 20·30/π ≈ 190.99 rpm.
        pr = omega * 30 / pi
        ' Format returns a two-decimal string that is converted back to Double, so the stored
        ' ratio is rounded. For example, a 3000 rpm motor gives 3000/190.99 ≈ 15.71.
        przelozenie = Format(predkosc / pr, ".00")
        ' Output power M·ω: 1.4905 Nm · 20 rad/s = 29.81 W.
        mocserwa = Format(M * omega, ".00")
        ' Motor-side torque is load torque divided by the rounded ratio: 1.4905/15.71 ≈ 0.09.
        moment = Format(M / przelozenie, ".00")
        TextBox12.Text = mocserwa
        TextBox11.Text = moment
        TextBox10.Text = przelozenie
        ToolStripStatusLabel1.Text = "Obliczono"

    End Sub


    ''' <summary>
    ''' Writes the fields, not the text boxes, so edits show up only after a calculation or load has
    ''' copied them in.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk_1(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk

        nazwa = SaveFileDialog1.FileName
        FileOpen(1, nazwa, OpenMode.Output)

        ' WriteLine writes numbers with a dot decimal separator, one value per line, in the order
        ' the open handler reads them back.
        WriteLine(1, masa)
        WriteLine(1, droga * 1000)
        WriteLine(1, czas)
        WriteLine(1, promien * 1000)
        WriteLine(1, predkosc)
        WriteLine(1, wsptarcia)

        WriteLine(1, masa1)
        WriteLine(1, droga1 * 1000)
        WriteLine(1, czas1)
        WriteLine(1, promien1 * 1000)
        WriteLine(1, predkosc1)
        WriteLine(1, wsptarcia1)

        WriteLine(1, masa2)
        WriteLine(1, droga2 * 1000)
        WriteLine(1, czas2)
        WriteLine(1, tarciesruby)
        WriteLine(1, predkosc2)
        WriteLine(1, wsptarcia2)
        WriteLine(1, sredsruby * 1000)
        WriteLine(1, skoksruby * 1000)

        WriteLine(1, masa3)
        WriteLine(1, droga3 * 1000)
        WriteLine(1, czas3)
        WriteLine(1, tarciesruby1)
        WriteLine(1, predkosc3)
        WriteLine(1, wsptarcia3)
        WriteLine(1, sredsruby1 * 1000)
        WriteLine(1, skoksruby1 * 1000)

        FileClose(1)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Either axis's calculation sets this label, so it only shows that some calculation ran
        ' since the last check.
        If ToolStripStatusLabel1.Text = "Obliczono" Then


            If TextBox9.Text <> "sprawdź" Then

                przelspr = TextBox9.Text
                ' Motor speed needed at the chosen ratio: 190.99 rpm · 10 ≈ 1909.9 rpm.
                predkoscspr = Format(pr * przelspr, ".00")
                ' Motor torque at the chosen ratio: 1.4905/10 ≈ 0.15 Nm.
                momentspr = Format(M / przelspr, ".00")
                TextBox8.Text = predkoscspr
                TextBox7.Text = momentspr


            Else : MsgBox("Wpisz wartość przełożenia zadanego", MsgBoxStyle.OkOnly, "Uwaga")
            End If

        Else : MsgBox("Nacisnij oblicz", MsgBoxStyle.OkOnly, "Uwaga")

        End If
        ' Reset on every path, so each check needs a new calculation first.
        ToolStripStatusLabel1.Text = "Czeka"
    End Sub


    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        MsgBox("Program napisany przez firmę Wellemex", MsgBoxStyle.Information, "O programie")
    End Sub

    ''' <summary>
    ''' Reloads the remembered path, filling only the first axis from the first six lines.
    ''' </summary>
    Private Sub BrakToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrakToolStripMenuItem.Click
        nazwa = BrakToolStripMenuItem.Text
        FileOpen(1, nazwa, OpenMode.Input)
        Try
            masa = Replace(LineInput(1), ".", ",")
            droga = Replace(LineInput(1), ".", ",") / 1000
            czas = Replace(LineInput(1), ".", ",")
            promien = Replace(LineInput(1), ".", ",") / 1000
            predkosc = Replace(LineInput(1), ".", ",")
            wsptarcia = Replace(LineInput(1), ".", ",")

            TextBox1.Text = masa
            TextBox2.Text = droga * 1000
            TextBox3.Text = czas
            TextBox4.Text = promien * 1000
            TextBox5.Text = predkosc
            TextBox6.Text = wsptarcia

        Finally
            FileClose(1)
        End Try

    End Sub

    ''' <summary>
    ''' pi and g must be set before any calculation; g is in m/s².
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pi = Math.PI
        g = 9.81
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If TextBox24.Text = "podaj" Or TextBox23.Text = "podaj" Or TextBox22.Text = "podaj" Or TextBox21.Text = "podaj" Then
            MsgBox("Wartości promienia,drogi,czasu i prędkości muszą być różne od zera", MsgBoxStyle.OkOnly, "Uwaga")
            Exit Sub
        End If
        masa1 = TextBox24.Text
        droga1 = TextBox23.Text / 1000
        czas1 = TextBox22.Text
        promien1 = TextBox21.Text / 1000
        predkosc1 = TextBox20.Text
        wsptarcia1 = TextBox19.Text

        a1 = (4 * droga1) / (czas1 * czas1)
        ' Adds the weight m·g to inertia and friction because this axis lifts vertically. The
        ' earlier example gives 29.81 + 98.1 = 127.91 N.
        f1 = (masa1 * a1) + (masa1 * g * wsptarcia1) + (masa1 * g)
        M1 = f1 * promien1
        vk1 = (a1 * czas1) / 2
        omega1 = vk1 / promien1
        pr1 = omega1 * 30 / pi
        ' Rounded through Format like the first axis, and the rounded ratio feeds moment1.
        przelozenie1 = Format(predkosc1 / pr1, ".00")
        mocserwa1 = Format(M1 * omega1, ".00")
        moment1 = Format(M1 / przelozenie1, ".00")
        TextBox18.Text = mocserwa1
        TextBox17.Text = moment1
        TextBox16.Text = przelozenie1
        ToolStripStatusLabel1.Text = "Obliczono"
    End Sub

    ''' <summary>
    ''' Mirrors Button2 for the vertical axis, using pr1 and M1 and the same shared status label.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ToolStripStatusLabel1.Text = "Obliczono" Then
            If TextBox15.Text <> "sprawdź" Then
                przelspr1 = TextBox15.Text
                predkoscspr1 = Format(pr1 * przelspr1, ".00")
                momentspr1 = Format(M1 / przelspr1, ".00")
                TextBox14.Text = predkoscspr1
                TextBox13.Text = momentspr1
            Else
                MsgBox("Wpisz wartość przełożenia zadanego", MsgBoxStyle.OkOnly, "Uwaga")
            End If
        Else
            MsgBox("Nacisnij oblicz", MsgBoxStyle.OkOnly, "Uwaga")
        End If
        ToolStripStatusLabel1.Text = "Czeka"

    End Sub

End Class
