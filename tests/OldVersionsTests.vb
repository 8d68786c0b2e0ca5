<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the form OldVersions through its steps on folders made under the temp folder.
''' </summary>
Public Class OldVersionsTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own folder under the temp path, because xUnit builds a new instance of
    ''' this class for every test, so no test sees files left by another.
    ''' </summary>
    Private ReadOnly Wurzel As String = Path.Combine(Path.GetTempPath(), "Test_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Fenster As New OldVersions()

    Public Sub New()
        Directory.CreateDirectory(Wurzel)
        ' The form must be shown: a child control's Visible reads False while its form is hidden,
        ' so without Show every Visible assertion and every PerformClick below would fail.
        Fenster.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Fenster.Dispose()
        ' The form is disposed first, then the whole folder tree is removed recursively, including
        ' anything the form left in it.
        Directory.Delete(Wurzel, True)
    End Sub

    ''' <summary>Writes a file of the given size under Wurzel, 200 days old unless alt is False.</summary>
    Private Function Datei(ByVal relPfad As String, Optional ByVal bytes As Integer = 0, Optional ByVal alt As Boolean = True) As String
        Dim voll As String = Path.Combine(Wurzel, relPfad)
        Directory.CreateDirectory(Path.GetDirectoryName(voll))
        ' New Byte(bytes - 1) is an array of exactly bytes elements; with the default 0 it becomes
        ' Byte(-1), an empty array, so the file has zero length.
        File.WriteAllBytes(voll, New Byte(bytes - 1) {})
        ' 200 days back is earlier than both the default date of 90 days back and the 100 days
        ' back set in one test, but later than the 300 days back set in another.
        If alt Then File.SetLastWriteTime(voll, Date.Now.AddDays(-200))
        Return voll
    End Function

    ''' <summary>Step 1 as BT1_Click leaves it once its dialog returns the folder; then Step 2.</summary>
    Private Sub Schritt1und2(ByVal pfad As String)
        ' If the private field Suchpfad is renamed, GetField returns Nothing and SetValue throws,
        ' which fails the test.
        Fenster.GetType().GetField("Suchpfad", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Fenster, pfad)
        Fenster.GB1.Visible = True
        Fenster.BT2.Visible = True
        ' PerformClick only raises Click on a visible, enabled button, which is why GB1 and BT2
        ' are made visible first.
        Fenster.BT2.PerformClick()
    End Sub

    ''' <summary>Steps 1 to 4 on Wurzel; returns when Ready has hidden Stopp.</summary>
    Private Sub Schritte1bis4()
        Schritt1und2(Wurzel)
        Fenster.BT3.PerformClick()
        Fenster.BT4.PerformClick()
        ' Step 4 runs on the form's own thread. Only Ready hiding BTStopp shows that the run has
        ' ended, so the wait is on that button.
        Warte(Function() Not Fenster.BTStopp.Visible)
    End Sub

    ''' <summary>Three old files of 1,500, 2,500 and 3,000 bytes (2, 2 and 3 kByte), then steps 1 to 4.</summary>
    Private Sub DreiAlteDateienBisSchritt4()
        Datei(Path.Combine("P", "OldVersions", "a.ipt"), 1500)
        Datei(Path.Combine("P", "OldVersions", "b.ipt"), 2500)
        Datei(Path.Combine("P", "OldVersions", "c.ipt"), 3000)
        Schritte1bis4()
    End Sub

    ''' <summary>500 old files of 1 kByte, then steps 1 to 4 until Step 4 has listed its first row.</summary>
    Private Sub VieleDateienBisErsteZeileInSchritt4()
        For i As Integer = 1 To 500
            Datei(Path.Combine("P", "OldVersions", "t" & i & ".ipt"), 1000)
        Next
        Schritt1und2(Wurzel)
        Fenster.BT3.PerformClick()
        Fenster.BT4.PerformClick()
        ' The test returns while Step 4 is still running. With 500 files there is still work left
        ' for Stopp, a new date or closing the form to interrupt.
        Warte(Function() Fenster.DGV.Rows.Count > 0)
    End Sub

    ''' <summary>
    ''' Pumps the message loop for up to 60 seconds so the worker's updates reach the form. The
    ''' condition is then checked once more, so a timeout fails the test instead of hanging it.
    ''' </summary>
    Private Sub Warte(ByVal bedingung As Func(Of Boolean))
        Dim bis As Date = Date.Now.AddSeconds(60)
        While Not bedingung() AndAlso Date.Now < bis
            Application.DoEvents()
        End While
        Assert.True(bedingung())
    End Sub

    Private Function Zeilen() As Dictionary(Of String, String)
        Dim liste As New Dictionary(Of String, String)
        For Each zeile As DataGridViewRow In Fenster.DGV.Rows
            ' Keyed by file name with the kByte text as value. Add throws on a duplicate name, so
            ' a file listed twice fails any test that calls this.
            liste.Add(Path.GetFileName(zeile.Cells(0).Value.ToString), zeile.Cells(1).Value.ToString)
        Next
        Return liste
    End Function

    <Fact>
    Public Sub FensterÖffnetMitDreiSpaltenUndDatum90TageZurück()
        ' Checks the form's start state: title prefix, three grid columns, and a date picker that
        ' starts 90 days before today.
        Assert.StartsWith("Version 1.5 Freeware", Fenster.Text)
        Assert.Equal(3, Fenster.DGV.Columns.Count)
        Assert.Equal(Date.Today.AddDays(-90), Fenster.DTP.Value.Date)
    End Sub

    <Fact>
    Public Sub Schritt2ZähltOldVersionsOrdner()
        ' Two folders named OldVersions, one of them nested a level deeper under P2\Teil, and P3
        ' without one. The expected count is "2".
        Datei(Path.Combine("P1", "OldVersions", "a.ipt"))
        Datei(Path.Combine("P2", "Teil", "OldVersions", "b.ipt"))
        Datei(Path.Combine("P3", "c.ipt"))
        Schritt1und2(Wurzel)
        Assert.Equal("2", Fenster.LBAnzahl.Text)
        Assert.True(Fenster.BT3.Visible)
    End Sub

    <Fact>
    Public Sub Schritt2MitLeeremPfadZeigtFehlerlisteDanachSchritt3()
        ' An empty search path makes Step 2 show the error list instead of BT3. Closing the list
        ' with BTFehler then reveals BT3.
        Schritt1und2("")
        Assert.True(Fenster.LB1.Visible)
        Assert.NotEmpty(Fenster.LB1.Items)
        Assert.False(Fenster.BT3.Visible)
        Assert.Equal("Fehlermeldungen schließen", Fenster.BTFehler.Text)
        Fenster.BTFehler.PerformClick()
        Assert.False(Fenster.LB1.Visible)
        Assert.True(Fenster.BT3.Visible)
    End Sub

    <Fact>
    Public Sub Schritt2ZähltOrdnerNachEigenemNamenAuchInOldVersionsArchiv()
        ' The search root's own name also begins with OldVersions, yet only folders named exactly
        ' OldVersions count: 2 folders, and 2 files, because Projekt.iam lies outside them.
        Datei(Path.Combine("OldVersionsArchiv", "A", "Projekt.iam"))
        Datei(Path.Combine("OldVersionsArchiv", "A", "OldVersions", "Projekt.1.iam"))
        Datei(Path.Combine("OldVersionsArchiv", "B", "OldVersions", "Teil.1.ipt"))
        Schritt1und2(Path.Combine(Wurzel, "OldVersionsArchiv"))
        Fenster.BT3.PerformClick()
        Assert.Equal("2", Fenster.LBAnzahl.Text)
        Assert.Equal("2", Fenster.LBDateiAnzahl.Text)
    End Sub

    <Fact>
    Public Sub Schritt3ZähltDateienDerOldVersionsOrdner()
        ' Three files sit inside OldVersions folders; b.ipt sits beside one and must not be
        ' counted.
        Datei(Path.Combine("P1", "OldVersions", "a.1.ipt"))
        Datei(Path.Combine("P1", "OldVersions", "a.2.ipt"))
        Datei(Path.Combine("P2", "OldVersions", "b.1.ipt"))
        Datei(Path.Combine("P2", "b.ipt"))
        Schritt1und2(Wurzel)
        Fenster.BT3.PerformClick()
        Assert.Equal("3", Fenster.LBDateiAnzahl.Text)
        Assert.True(Fenster.BT4.Visible)
    End Sub

    <Fact>
    Public Sub Schritt4ListetNurAlteDateienMitGrößeUndSumme()
        ' Sizes are shown in whole kByte: 1,500 bytes gives "2" and 2,600 gives "3", so
        ' LBFreierspeicher sums to 2 + 3 = 5. neu.ipt is dated today, so it is newer than the
        ' cutoff and left out.
        Datei(Path.Combine("P", "OldVersions", "alt1.ipt"), 1500)
        Datei(Path.Combine("P", "OldVersions", "alt2.ipt"), 2600)
        Datei(Path.Combine("P", "OldVersions", "neu.ipt"), 5000, False)
        Schritte1bis4()
        Dim liste As Dictionary(Of String, String) = Zeilen()
        Assert.Equal(2, liste.Count)
        Assert.Equal("2", liste("alt1.ipt"))
        Assert.Equal("3", liste("alt2.ipt"))
        Assert.Equal("5", Fenster.LBFreierspeicher.Text)
        Assert.True(Fenster.AlleAuswählen.Visible)
    End Sub

    <Fact>
    Public Sub Schritt4ÜbergehtDateiDieSeitSchritt3Fehlt()
        For Each name As String In {"a.ipt", "b.ipt", "c.ipt"}
            Datei(Path.Combine("P", "OldVersions", name), 1000)
        Next
        Schritt1und2(Wurzel)
        Fenster.BT3.PerformClick()
        ' The first collected file goes, so that others are still to be read after it.
        Dim sammlung As ArrayList = CType(Fenster.GetType().GetField("DateiSammlung", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Fenster), ArrayList)
        ' The file vanishes between Step 3 and Step 4. Step 4 must skip it and go on, leaving 2
        ' rows of 1 kByte, a sum of "2".
        File.Delete(sammlung(0).ToString)
        Fenster.BT4.PerformClick()
        Warte(Function() Not Fenster.BTStopp.Visible)
        Assert.Equal(2, Fenster.DGV.Rows.Count)
        Assert.Equal("2", Fenster.LBFreierspeicher.Text)
    End Sub

    <Fact>
    Public Sub StoppBehältGefundeneZeilen()
        VieleDateienBisErsteZeileInSchritt4()
        ' The DoEvents loop lets the stopped run's last updates reach the form. Every file is 1
        ' kByte, so the shown sum must equal the row count, whatever that count is.
        Fenster.BTStopp.PerformClick()
        For i As Integer = 1 To 20
            Application.DoEvents()
        Next
        Dim anzahl As Integer = Fenster.DGV.Rows.Count
        Assert.InRange(anzahl, 1, 499)
        Assert.Equal(anzahl.ToString, Fenster.LBFreierspeicher.Text)
        Assert.False(Fenster.BTStopp.Visible)
        Assert.True(Fenster.AlleAuswählen.Visible)
        Assert.True(Fenster.keineAuswählen.Visible)
    End Sub

    <Fact>
    Public Sub NeuesDatumHältLaufendenSchritt4AnDerNeueZähltJedeDateiEinmal()
        VieleDateienBisErsteZeileInSchritt4()
        ' Changing the date while Step 4 runs must stop that run. The second Step 4 must then list
        ' each of the 500 files exactly once; Zeilen would throw on a duplicate.
        Fenster.DTP.Value = Date.Today.AddDays(-100)
        For i As Integer = 1 To 20
            Application.DoEvents()
        Next
        Fenster.BT4.PerformClick()
        Warte(Function() Not Fenster.BTStopp.Visible)
        Assert.Equal(500, Zeilen().Count)
        Assert.Equal("500", Fenster.LBFreierspeicher.Text)
    End Sub

    <Fact>
    Public Sub SchließenHältLaufendenSchritt4An()
        VieleDateienBisErsteZeileInSchritt4()
        ' Closing opens the web address: stubs/, four levels above the runner's folder
        ' tests/bin/Debug/net48, stands in for the browser.
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Path.Combine("..", "..", "..", "..", "stubs")) & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        ' The thread is read before Close, because closing disposes the form. Join then proves the
        ' run ended within 10 seconds.
        Dim lauf As Threading.Thread = CType(Fenster.GetType().GetField("TH", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Fenster), Threading.Thread)
        Fenster.Close()
        Assert.True(lauf.Join(10000))
    End Sub

    <Fact>
    Public Sub AuswahlknöpfeZählenJedeZeileEinmal()
        DreiAlteDateienBisSchritt4()
        Assert.Equal("0", Fenster.LBAnzahlSelect.Text)
        Assert.Equal("0", Fenster.LBFreikByte.Text)
        ' Clicking twice must not double anything: 3 rows and 2 + 2 + 3 = 7 kByte both times.
        For i As Integer = 1 To 2
            Fenster.AlleAuswählen.PerformClick()
            Assert.Equal("3", Fenster.LBAnzahlSelect.Text)
            Assert.Equal("7", Fenster.LBFreikByte.Text)
            Assert.True(Fenster.DateienLöschen.Visible)
        Next
        Fenster.keineAuswählen.PerformClick()
        Assert.Equal("0", Fenster.LBAnzahlSelect.Text)
        Assert.Equal("0", Fenster.LBFreikByte.Text)
        Assert.False(Fenster.DateienLöschen.Visible)
    End Sub

    <Fact>
    Public Sub KontextmenüZähltDieMarkiertenZeilen()
        DreiAlteDateienBisSchritt4()
        Fenster.DGV.ClearSelection()
        Fenster.DGV.Rows(0).Selected = True
        Fenster.DGV.Rows(1).Selected = True
        ' Sum of the kByte column of the two marked rows, to compare with LBFreikByte.
        Dim kByte As Integer = CInt(Fenster.DGV(1, 0).Value) + CInt(Fenster.DGV(1, 1).Value)
        Fenster.SelectierenToolStripMenuItem.PerformClick()
        ' A second click on the same rows must leave the count at 2.
        Fenster.SelectierenToolStripMenuItem.PerformClick()
        Assert.Equal("2", Fenster.LBAnzahlSelect.Text)
        Assert.Equal(kByte.ToString, Fenster.LBFreikByte.Text)
        Fenster.DGV.Rows(1).Selected = False
        ' Only row 0 is still marked, so only its check is removed. Row 1 stays selected: count 1,
        ' and its own kByte.
        Fenster.DeselectierenToolStripMenuItem.PerformClick()
        Assert.Equal("1", Fenster.LBAnzahlSelect.Text)
        Assert.Equal(Fenster.DGV(1, 1).Value.ToString, Fenster.LBFreikByte.Text)
    End Sub

    <Fact>
    Public Sub Schritt5LöschtNurAngehakteDateien()
        Dim weg As String = Datei(Path.Combine("P", "OldVersions", "weg.ipt"), 1000)
        Dim bleibt As String = Datei(Path.Combine("P", "OldVersions", "bleibt.ipt"), 1000)
        Schritte1bis4()
        For Each zeile As DataGridViewRow In Fenster.DGV.Rows
            ' Column 0 holds the full path, compared with Datei's result; column 2 is the check
            ' box.
            If zeile.Cells(0).Value.ToString = weg Then zeile.Cells(2).Value = True
        Next
        ' DateienLöschen_Click asks first in a modal MessageBox; Löschen is what follows a "Ja".
        Fenster.GetType().GetMethod("Löschen", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Fenster, Nothing)
        Assert.False(File.Exists(weg))
        Assert.True(File.Exists(bleibt))
        ' The table is emptied after deleting, even though bleibt.ipt still exists.
        Assert.Equal(0, Fenster.DGV.Rows.Count)
    End Sub

    <Fact>
    Public Sub NeuesDatumLeertTabelleUndZeigtSchritt4()
        Datei(Path.Combine("P", "OldVersions", "a.ipt"), 1000)
        Schritte1bis4()
        Assert.Equal(1, Fenster.DGV.Rows.Count)
        ' Any date change empties the grid, hides it, resets the sum to "0" and offers Step 4
        ' again.
        Fenster.DTP.Value = Date.Today.AddDays(-300)
        Assert.Equal(0, Fenster.DGV.Rows.Count)
        Assert.False(Fenster.DGV.Visible)
        Assert.True(Fenster.BT4.Visible)
        Assert.Equal("0", Fenster.LBFreierspeicher.Text)
    End Sub

    <Fact>
    Public Sub Schritt6LöschtNurWirklichLeereOrdner()
        ' P1 and P2 hold empty OldVersions folders; P3's holds only a subfolder, so it is not
        ' empty. BT6 must report 2 and keep P3's folder.
        Directory.CreateDirectory(Path.Combine(Wurzel, "P1", "OldVersions"))
        Directory.CreateDirectory(Path.Combine(Wurzel, "P2", "OldVersions"))
        Dim mitUnterordner As String = Path.Combine(Wurzel, "P3", "OldVersions")
        Directory.CreateDirectory(Path.Combine(mitUnterordner, "Unterordner"))
        Schritt1und2(Wurzel)
        Assert.StartsWith("Schritt 6 : 2 leere Ordner", Fenster.BT6.Text)
        Fenster.BT6.PerformClick()
        Assert.False(Directory.Exists(Path.Combine(Wurzel, "P1", "OldVersions")))
        Assert.False(Directory.Exists(Path.Combine(Wurzel, "P2", "OldVersions")))
        Assert.True(Directory.Exists(mitUnterordner))
        Assert.False(Fenster.BT6.Visible)
        ' After Step 6, a new Step 3 finds no files at all.
        Fenster.BT3.PerformClick()
        Assert.Equal("0", Fenster.LBDateiAnzahl.Text)
    End Sub
End Class
