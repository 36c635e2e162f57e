<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TextBox36 = New System.Windows.Forms.TextBox
        Me.TextBox52 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.TextBox51 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.TextBox50 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.TextBox49 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.TextBox48 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox31 = New System.Windows.Forms.TextBox
        Me.TextBox46 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox38 = New System.Windows.Forms.TextBox
        Me.TextBox39 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox37 = New System.Windows.Forms.TextBox
        Me.TextBox47 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.TextBox45 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.TextBox44 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.TextBox43 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.TextBox42 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.TextBox41 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.TextBox40 = New System.Windows.Forms.TextBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.PlikToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OtwórzPlikToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZapiszPlikToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BrakToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WyjścieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlikToolStripMenuItem, Me.InfoToolStripMenuItem})
        Me.PlikToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OtwórzPlikToolStripMenuItem, Me.ZapiszPlikToolStripMenuItem, Me.BrakToolStripMenuItem, Me.WyjścieToolStripMenuItem})
        Me.PlikToolStripMenuItem.Text = "Plik"
        Me.OtwórzPlikToolStripMenuItem.Text = "Otwórz plik"
        Me.ZapiszPlikToolStripMenuItem.Text = "Zapisz plik"
        Me.BrakToolStripMenuItem.Text = "Brak"
        Me.BrakToolStripMenuItem.Enabled = False
        Me.WyjścieToolStripMenuItem.Text = "Wyjście"
        Me.InfoToolStripMenuItem.Text = "Info"
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.ToolStripStatusLabel1.Text = "Czeka"
        Me.PictureBox2.Location = New System.Drawing.Point(190, 232)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(190, 30)
        Me.Label1.Text = "Oś 1 (pas, koło)"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(300, 30)
        Me.Label2.Text = "Oś 2 pionowa"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(410, 30)
        Me.Label3.Text = "Oś 1 ze śrubą"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(520, 30)
        Me.Label4.Text = "Oś 2 ze śrubą, pionowa"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 53)
        Me.Label5.Text = "masa [kg]"
        Me.TextBox1.Location = New System.Drawing.Point(190, 50)
        Me.TextBox1.Text = "podaj"
        Me.TextBox24.Location = New System.Drawing.Point(300, 50)
        Me.TextBox24.Text = "podaj"
        Me.TextBox36.Location = New System.Drawing.Point(410, 50)
        Me.TextBox36.Text = "podaj"
        Me.TextBox52.Location = New System.Drawing.Point(520, 50)
        Me.TextBox52.Text = "podaj"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 79)
        Me.Label6.Text = "droga [mm]"
        Me.TextBox2.Location = New System.Drawing.Point(190, 76)
        Me.TextBox2.Text = "podaj"
        Me.TextBox23.Location = New System.Drawing.Point(300, 76)
        Me.TextBox23.Text = "podaj"
        Me.TextBox35.Location = New System.Drawing.Point(410, 76)
        Me.TextBox35.Text = "podaj"
        Me.TextBox51.Location = New System.Drawing.Point(520, 76)
        Me.TextBox51.Text = "podaj"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 105)
        Me.Label7.Text = "czas [s]"
        Me.TextBox3.Location = New System.Drawing.Point(190, 102)
        Me.TextBox3.Text = "podaj"
        Me.TextBox22.Location = New System.Drawing.Point(300, 102)
        Me.TextBox22.Text = "podaj"
        Me.TextBox34.Location = New System.Drawing.Point(410, 102)
        Me.TextBox34.Text = "podaj"
        Me.TextBox50.Location = New System.Drawing.Point(520, 102)
        Me.TextBox50.Text = "podaj"
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 131)
        Me.Label8.Text = "promień [mm]"
        Me.TextBox4.Location = New System.Drawing.Point(190, 128)
        Me.TextBox4.Text = "podaj"
        Me.TextBox21.Location = New System.Drawing.Point(300, 128)
        Me.TextBox21.Text = "podaj"
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 157)
        Me.Label9.Text = "tarcie śruby"
        Me.TextBox33.Location = New System.Drawing.Point(410, 154)
        Me.TextBox33.Text = "podaj"
        Me.TextBox49.Location = New System.Drawing.Point(520, 154)
        Me.TextBox49.Text = "podaj"
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 183)
        Me.Label10.Text = "prędkość silnika [obr/min]"
        Me.TextBox5.Location = New System.Drawing.Point(190, 180)
        Me.TextBox5.Text = "podaj"
        Me.TextBox20.Location = New System.Drawing.Point(300, 180)
        Me.TextBox20.Text = "podaj"
        Me.TextBox32.Location = New System.Drawing.Point(410, 180)
        Me.TextBox32.Text = "podaj"
        Me.TextBox48.Location = New System.Drawing.Point(520, 180)
        Me.TextBox48.Text = "podaj"
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 209)
        Me.Label11.Text = "współczynnik tarcia"
        Me.TextBox6.Location = New System.Drawing.Point(190, 206)
        Me.TextBox6.Text = "podaj"
        Me.TextBox19.Location = New System.Drawing.Point(300, 206)
        Me.TextBox19.Text = "podaj"
        Me.TextBox31.Location = New System.Drawing.Point(410, 206)
        Me.TextBox31.Text = "podaj"
        Me.TextBox46.Location = New System.Drawing.Point(520, 206)
        Me.TextBox46.Text = "podaj"
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 235)
        Me.Label12.Text = "średnica śruby [mm]"
        Me.TextBox38.Location = New System.Drawing.Point(410, 232)
        Me.TextBox38.Text = "podaj"
        Me.TextBox39.Location = New System.Drawing.Point(520, 232)
        Me.TextBox39.Text = "podaj"
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 261)
        Me.Label13.Text = "skok śruby [mm]"
        Me.TextBox37.Location = New System.Drawing.Point(410, 258)
        Me.TextBox37.Text = "podaj"
        Me.TextBox47.Location = New System.Drawing.Point(520, 258)
        Me.TextBox47.Text = "podaj"
        Me.Button1.Location = New System.Drawing.Point(190, 284)
        Me.Button1.Text = "Oblicz"
        Me.Button4.Location = New System.Drawing.Point(300, 284)
        Me.Button4.Text = "Oblicz"
        Me.Button6.Location = New System.Drawing.Point(410, 284)
        Me.Button6.Text = "Oblicz"
        Me.Button8.Location = New System.Drawing.Point(520, 284)
        Me.Button8.Text = "Oblicz"
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 313)
        Me.Label14.Text = "moc serwa [W]"
        Me.TextBox12.Location = New System.Drawing.Point(190, 310)
        Me.TextBox18.Location = New System.Drawing.Point(300, 310)
        Me.TextBox30.Location = New System.Drawing.Point(410, 310)
        Me.TextBox45.Location = New System.Drawing.Point(520, 310)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 339)
        Me.Label15.Text = "moment [Nm]"
        Me.TextBox11.Location = New System.Drawing.Point(190, 336)
        Me.TextBox17.Location = New System.Drawing.Point(300, 336)
        Me.TextBox29.Location = New System.Drawing.Point(410, 336)
        Me.TextBox44.Location = New System.Drawing.Point(520, 336)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 365)
        Me.Label16.Text = "przełożenie"
        Me.TextBox10.Location = New System.Drawing.Point(190, 362)
        Me.TextBox16.Location = New System.Drawing.Point(300, 362)
        Me.TextBox28.Location = New System.Drawing.Point(410, 362)
        Me.TextBox43.Location = New System.Drawing.Point(520, 362)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 391)
        Me.Label17.Text = "przełożenie zadane"
        Me.TextBox9.Location = New System.Drawing.Point(190, 388)
        Me.TextBox9.Text = "sprawdź"
        Me.TextBox15.Location = New System.Drawing.Point(300, 388)
        Me.TextBox15.Text = "sprawdź"
        Me.TextBox27.Location = New System.Drawing.Point(410, 388)
        Me.TextBox27.Text = "sprawdź"
        Me.TextBox42.Location = New System.Drawing.Point(520, 388)
        Me.TextBox42.Text = "sprawdź"
        Me.Button2.Location = New System.Drawing.Point(190, 414)
        Me.Button2.Text = "Sprawdź"
        Me.Button3.Location = New System.Drawing.Point(300, 414)
        Me.Button3.Text = "Sprawdź"
        Me.Button5.Location = New System.Drawing.Point(410, 414)
        Me.Button5.Text = "Sprawdź"
        Me.Button7.Location = New System.Drawing.Point(520, 414)
        Me.Button7.Text = "Sprawdź"
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 443)
        Me.Label18.Text = "prędkość silnika [obr/min]"
        Me.TextBox8.Location = New System.Drawing.Point(190, 440)
        Me.TextBox14.Location = New System.Drawing.Point(300, 440)
        Me.TextBox26.Location = New System.Drawing.Point(410, 440)
        Me.TextBox41.Location = New System.Drawing.Point(520, 440)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 469)
        Me.Label19.Text = "moment [Nm]"
        Me.TextBox7.Location = New System.Drawing.Point(190, 466)
        Me.TextBox13.Location = New System.Drawing.Point(300, 466)
        Me.TextBox25.Location = New System.Drawing.Point(410, 466)
        Me.TextBox40.Location = New System.Drawing.Point(520, 466)
        Me.ClientSize = New System.Drawing.Size(660, 522)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.MenuStrip1, Me.StatusStrip1, Me.PictureBox2, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.TextBox1, Me.TextBox24, Me.TextBox36, Me.TextBox52, Me.Label6, Me.TextBox2, Me.TextBox23, Me.TextBox35, Me.TextBox51, Me.Label7, Me.TextBox3, Me.TextBox22, Me.TextBox34, Me.TextBox50, Me.Label8, Me.TextBox4, Me.TextBox21, Me.Label9, Me.TextBox33, Me.TextBox49, Me.Label10, Me.TextBox5, Me.TextBox20, Me.TextBox32, Me.TextBox48, Me.Label11, Me.TextBox6, Me.TextBox19, Me.TextBox31, Me.TextBox46, Me.Label12, Me.TextBox38, Me.TextBox39, Me.Label13, Me.TextBox37, Me.TextBox47, Me.Button1, Me.Button4, Me.Button6, Me.Button8, Me.Label14, Me.TextBox12, Me.TextBox18, Me.TextBox30, Me.TextBox45, Me.Label15, Me.TextBox11, Me.TextBox17, Me.TextBox29, Me.TextBox44, Me.Label16, Me.TextBox10, Me.TextBox16, Me.TextBox28, Me.TextBox43, Me.Label17, Me.TextBox9, Me.TextBox15, Me.TextBox27, Me.TextBox42, Me.Button2, Me.Button3, Me.Button5, Me.Button7, Me.Label18, Me.TextBox8, Me.TextBox14, Me.TextBox26, Me.TextBox41, Me.Label19, Me.TextBox7, Me.TextBox13, Me.TextBox25, Me.TextBox40})
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Text = "Dobór serwonapędu i przekładni"
        Me.MenuStrip1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PlikToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtwórzPlikToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZapiszPlikToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BrakToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WyjścieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

End Class
