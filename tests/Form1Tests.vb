Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly okno As New Form1()

    Public Sub New()
        okno.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        okno.Dispose()
    End Sub

    ' Runs the action and returns the caption of the message box it shows, Nothing when none shows.
    Private Function Komunikat(ByVal akcja As Action) As String
        Dim tytul As String = Nothing
        Dim zegar As New Timer With {.Interval = 50}
        AddHandler zegar.Tick, Sub()
                                   For Each okienko As Form In Application.OpenForms
                                       If okienko IsNot okno Then
                                           tytul = okienko.Text
                                           okienko.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        zegar.Start()
        akcja()
        zegar.Dispose()
        Return tytul
    End Function

    Private Shared Sub Wpisz(ByVal pola() As TextBox, ParamArray ByVal wartosci() As String)
        For i = 0 To pola.Length - 1
            pola(i).Text = wartosci(i)
        Next
    End Sub

    <Fact>
    Public Sub Os1ObliczISprawdz()
        ' a = 4*0,5/1² = 2; F = 10*2 + 10*9,81*0,1 = 29,81; M = F*0,05 = 1,4905; omega = 1/0,05 = 20;
        ' n = 20*30/pi = 190,986; i = 1500/190,986 = 7,85; P = M*omega = 29,81; M/i = 0,19
        Wpisz({okno.TextBox1, okno.TextBox2, okno.TextBox3, okno.TextBox4, okno.TextBox5, okno.TextBox6}, "10", "500", "1", "50", "1500", "0,1")
        okno.Button1.PerformClick()
        Assert.Equal({"29,81", "0,19", "7,85"}, {okno.TextBox12.Text, okno.TextBox11.Text, okno.TextBox10.Text})
        ' i = 5: n*5 = 954,93; M/5 = 0,2981
        okno.TextBox9.Text = "5"
        okno.Button2.PerformClick()
        Assert.Equal({"954,93", "0,3"}, {okno.TextBox8.Text, okno.TextBox7.Text})
    End Sub

    <Fact>
    Public Sub Os2PionowaObliczISprawdz()
        ' As axis 1, plus the weight: F = 29,81 + 10*9,81 = 127,91; M = 6,3955; P = 127,91; M/7,85 = 0,81
        Wpisz({okno.TextBox24, okno.TextBox23, okno.TextBox22, okno.TextBox21, okno.TextBox20, okno.TextBox19}, "10", "500", "1", "50", "1500", "0,1")
        okno.Button4.PerformClick()
        Assert.Equal({"127,91", "0,81", "7,85"}, {okno.TextBox18.Text, okno.TextBox17.Text, okno.TextBox16.Text})
        ' i = 5: 954,93 obr/min; M/5 = 1,2791
        okno.TextBox15.Text = "5"
        okno.Button3.PerformClick()
        Assert.Equal({"954,93", "1,28"}, {okno.TextBox14.Text, okno.TextBox13.Text})
    End Sub

    <Fact>
    Public Sub Os1ZeSrubaObliczISprawdz()
        ' a = 4*0,2/1² = 0,8; F = 100*0,8 + 100*9,81*0,1 = 178,1; lead angle atan(0,01/(0,02*pi)), cos = 0,987570;
        ' M = 178,1*0,987570*1*0,02/2 = 1,758863; omega = 2*pi*0,4/0,01 = 251,327 rad/s; n = 2400; i = 3000/2400 = 1,25;
        ' P = M*omega = 442,05; M/1,25 = 1,41
        Wpisz({okno.TextBox36, okno.TextBox35, okno.TextBox34, okno.TextBox33, okno.TextBox32, okno.TextBox31, okno.TextBox38, okno.TextBox37},
              "100", "200", "1", "1", "3000", "0,1", "20", "10")
        okno.Button6.PerformClick()
        Assert.Equal({"442,05", "1,41", "1,25"}, {okno.TextBox30.Text, okno.TextBox29.Text, okno.TextBox28.Text})
        ' i = 4: 2400*4 = 9600; M/4 = 0,439716
        okno.TextBox27.Text = "4"
        okno.Button5.PerformClick()
        Assert.Equal({"9600", "0,44"}, {okno.TextBox26.Text, okno.TextBox25.Text})
    End Sub

    <Fact>
    Public Sub BledyWprowadzania()
        ' "podaj" left in a checked box: a warning and no result.
        Wpisz({okno.TextBox1, okno.TextBox2, okno.TextBox3, okno.TextBox5, okno.TextBox6}, "10", "500", "1", "1500", "0,1")
        Assert.Equal("Uwaga", Komunikat(AddressOf okno.Button1.PerformClick))
        Assert.Equal("", okno.TextBox12.Text)
        Assert.Equal("Czeka", okno.ToolStripStatusLabel1.Text)

        ' Sprawdź before Oblicz: a warning and no result.
        okno.TextBox9.Text = "5"
        Assert.Equal("Uwaga", Komunikat(AddressOf okno.Button2.PerformClick))
        Assert.Equal("", okno.TextBox8.Text)

        ' "sprawdź" left in the check box: a warning, and the next check needs a fresh Oblicz.
        okno.TextBox4.Text = "50"
        Assert.Null(Komunikat(AddressOf okno.Button1.PerformClick))
        okno.TextBox9.Text = "sprawdź"
        Assert.Equal("Uwaga", Komunikat(AddressOf okno.Button2.PerformClick))
        Assert.Equal("", okno.TextBox8.Text)
        Assert.Equal("Czeka", okno.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub Os2ZeSrubaObliczISprawdz()
        ' As axis 1 with a screw, plus the weight: F = 178,1 + 100*9,81 = 1159,1; M = 1159,1*0,987570*0,01 = 11,446930;
        ' P = M*251,327 = 2876,93; M/1,25 = 9,16
        Wpisz({okno.TextBox52, okno.TextBox51, okno.TextBox50, okno.TextBox49, okno.TextBox48, okno.TextBox46, okno.TextBox39, okno.TextBox47},
              "100", "200", "1", "1", "3000", "0,1", "20", "10")
        okno.Button8.PerformClick()
        Assert.Equal({"2876,93", "9,16", "1,25"}, {okno.TextBox45.Text, okno.TextBox44.Text, okno.TextBox43.Text})
        ' i = 4: 9600 obr/min; M/4 = 2,861732
        okno.TextBox42.Text = "4"
        okno.Button7.PerformClick()
        Assert.Equal({"9600", "2,86"}, {okno.TextBox41.Text, okno.TextBox40.Text})
    End Sub

    ' Sets the file name and raises FileOk, as the dialog does when its button is pressed.
    Private Shared Sub Zatwierdz(ByVal dialog As FileDialog, ByVal plik As String)
        dialog.FileName = plik
        GetType(FileDialog).GetMethod("OnFileOk", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
            .Invoke(dialog, {New ComponentModel.CancelEventArgs()})
    End Sub

    <Fact>
    Public Sub ZapiszOtworzIPonownieOtworzPlik()
        ' Before any file is opened the reopen item does nothing.
        okno.BrakToolStripMenuItem.PerformClick()
        ' The 28 inputs in the order of the file.
        Dim pola = Function(o As Form1) {o.TextBox1, o.TextBox2, o.TextBox3, o.TextBox4, o.TextBox5, o.TextBox6,
            o.TextBox24, o.TextBox23, o.TextBox22, o.TextBox21, o.TextBox20, o.TextBox19,
            o.TextBox36, o.TextBox35, o.TextBox34, o.TextBox33, o.TextBox32, o.TextBox31, o.TextBox38, o.TextBox37,
            o.TextBox52, o.TextBox51, o.TextBox50, o.TextBox49, o.TextBox48, o.TextBox46, o.TextBox39, o.TextBox47}
        Dim wartosci = {"10", "500", "1", "50", "1500", "0,1", "20", "300", "2", "40", "2000", "0,2",
            "100", "200", "1", "1", "3000", "0,1", "20", "5", "50", "100", "0,5", "0,8", "2500", "0,15", "16", "4"}
        Wpisz(pola(okno), wartosci)
        For Each przycisk In {okno.Button1, okno.Button4, okno.Button6, okno.Button8}
            przycisk.PerformClick()
        Next
        Dim plik = IO.Path.GetTempFileName()
        Zatwierdz(okno.SaveFileDialog1, plik)

        Using drugie As New Form1()
            drugie.Show()
            Zatwierdz(drugie.OpenFileDialog1, plik)
            Assert.Equal(wartosci, pola(drugie).Select(Function(pole) pole.Text))
            Assert.Equal(plik, drugie.BrakToolStripMenuItem.Text)

            ' The reopen item reads axis 1 alone back from that path.
            Wpisz(pola(drugie), Enumerable.Repeat("podaj", 28).ToArray())
            drugie.BrakToolStripMenuItem.PerformClick()
            Assert.Equal(wartosci.Take(6), pola(drugie).Take(6).Select(Function(pole) pole.Text))
            Assert.Equal("podaj", drugie.TextBox24.Text)
        End Using
        IO.File.Delete(plik)
    End Sub

    <Fact>
    Public Sub InfoIWyjscie()
        Assert.Equal("O programie", Komunikat(AddressOf okno.InfoToolStripMenuItem.PerformClick))
        okno.WyjścieToolStripMenuItem.PerformClick()
        Assert.True(okno.IsDisposed)
    End Sub

End Class
