' Finds folders whose own name contains SuchStr below a chosen folder, lists the files in them
' that are older than a picked date, and deletes the files the user ticks as well as empty
' matching folders. Each step makes the next button visible. BT1 picks the root. BT2 collects
' matching folders into SuchpfadSammlung through SammelPfade. BT3 fills DateiSammlung with their
' files. BT4 filters those on a worker thread that fills the grid and ends by raising Ready.
' Ticking rows updates the selection counters through the grid's events, DateienLöschen deletes
' the ticked files, and BT6 removes empty matching folders.
Imports System.IO
Imports System.Threading

Public Class OldVersions
    ' zu durchsuchender Pfad
    Private Suchpfad As String = "C:\"
    ' Suchstring für Pfade
    Private SuchStr As String = "OldVersions"
    ''' <summary>
    ''' Full paths of the files found in step 3; it is created anew by BT2 and read by the worker
    ''' thread in PrüfeDatei.
    ''' </summary>
    Private DateiSammlung As ArrayList = New ArrayList()
    ''' <summary>
    ''' Matching folders with no entries at all, rebuilt on each GetLeereOrdner call; BT6 deletes
    ''' exactly these.
    ''' </summary>
    Private leereOrdner As ArrayList = New ArrayList()
    Private AnzahlPfade As Integer = 0
    Private AnzahlDateien As Integer = 0
    ''' <summary>
    ''' Sum in kB of all files listed by the filter; AnzahlSelect and Anzahlfrei below hold only the
    ''' number and kB of ticked rows, and DGV_CellValueChanged keeps them.
    ''' </summary>
    Private freierSpeicherplatz As Integer = 0
    Private AnzahlSelect As Integer = 0
    Private Anzahlfrei As Integer = 0
    ''' <summary>
    ''' Set on the window's thread and read by the worker once per file, so a stop takes effect at
    ''' the next file at the latest.
    ''' </summary>
    Private Stopp As Boolean = False
    ''' <summary>
    ''' Worker running PrüfeDatei; it is Nothing until the first filter run, which is why the close
    ''' and date handlers test it before use.
    ''' </summary>
    Private TH As Threading.Thread
    ''' <summary>
    ''' Raised when filtering ends, either by the worker through Invoke or by BTStopp_Click;
    ''' Dateiengesammelt handles it on the window's thread.
    ''' </summary>
    Private Event Ready()
    Private TOL As New ToolTip

    Private Sub OldVersions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A filter run still going is stopped, so it does not call into the closed window.
        If TH IsNot Nothing AndAlso TH.IsAlive Then BTStopp_Click(sender, e)
        ' The address is handed to the shell, which opens it in the default browser.
        System.Diagnostics.Process.Start("www.tooling.example")
    End Sub

    Private Sub OldVersions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The default filter date is 90 days before now, including the current time of day.
        DTP.Value = DateAdd(DateInterval.Day, -90, Date.Now())

        Me.Text = "Version 1.5 Freeware: Löscht ausgewählter Dateien aus den Verzeichnissen: " & SuchStr

        ' Rows are added by value in PrüfeDatei, not bound, so the column order set below (path,
        ' size, tick box) is what Cells(0), (1) and (2) rely on everywhere.
        With Me.DGV
            .AllowUserToAddRows = False
            .RowHeadersVisible = True
            .MultiSelect = True
            .Columns.Clear()
            .Enabled = True
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .ScrollBars = ScrollBars.Vertical
        End With

        ' Datei'
        Dim txtc As New DataGridViewTextBoxColumn
        With txtc
            ' The path column takes what is left after the other two columns (100 + 50); a grid
            ' 800 pixels wide gives 555 pixels.
            .Width = Me.DGV.Size.Width - 245
            .HeaderText = "Datei"
            .DataPropertyName = "Datei"
        End With
        Me.DGV.Columns.Add(txtc)

        'Größe der Datei in kByte'
        Dim txtd As New DataGridViewTextBoxColumn
        With txtd
            .Width = 100
            .HeaderText = "Dateigröße in kByte"
            .DataPropertyName = "Größe"
        End With
        Me.DGV.Columns.Add(txtd)

        'ChekBox'
        Dim CHK As New System.Windows.Forms.DataGridViewCheckBoxColumn
        With CHK
            .HeaderText = "Löschen"
            .DataPropertyName = "LöschenJN"
            .Width = 50
        End With
        Me.DGV.Columns.Add(CHK)


        DGV.Visible = False
        AlleAuswählen.Visible = False
        keineAuswählen.Visible = False
        DateienLöschen.Visible = False
        GB1.Visible = False
        GB2.Visible = False

        AnzahlPfade = 0
        AnzahlDateien = 0
        freierSpeicherplatz = 0
        Anzahlfrei = 0
        AnzahlSelect = 0
        LBAnzahl.Text = "0"
        LBDateiAnzahl.Text = "0"
        LBFreierspeicher.Text = "0"
        LBFreikByte.Text = "0"
        LBAnzahlSelect.Text = "0"
        Stopp = False

        'Tooltip Anweisungen'
        TOL.SetToolTip(Me.BT1, "Es öffnent sich eine Dialogbox")
        TOL.SetToolTip(Me.BT2, _
                       "Der ausgewählte Ordner und alles seine Unterordern werden ermittelt. " + _
                       "Möglicherweise erscheint ein Fenster, dies geschied nur, wenn es beim Sammel der Ordner Probleme gegeben hat. " + _
                       "Meist konnte das Programm einen Ordner nicht öffnen, weil die erforderliche Berechtigung fehlt. " + _
                       "Diese Fehler haben keine Aufwirkung und können ignoriert werden!")
        TOL.SetToolTip(Me.BT3, "alle gefundenen Ordener werden geöffnet und enthaltenen Dateien werden gesammelt")
        TOL.SetToolTip(Me.BT4, "die gesammelten Dateien werden nach ihrem letzten Schreibzugriff gefragt und passend zum Datum gefiltert")
        TOL.SetToolTip(Me.BTStopp, "Wenn der Filtervorgang zulange dauert, kann er hier unterbrochen werden, die ermittelten Daten bleiben erhalten.")
        TOL.SetToolTip(Me.DateienLöschen, "nur die Dateien, die auch einen Haken haben, werden gelöcht. Sie werden aber noch einmal gefragt")
        TOL.SetToolTip(Me.AlleAuswählen, "Alle Dateien in der Tabelle bekommen einen Haken, werden alos zum löschen vorbereitet")
        TOL.SetToolTip(Me.keineAuswählen, "Alle Haken werden zurück gesetzt, keine Datei wird gelöscht!")
        TOL.SetToolTip(Me.BTFehler, "Dieses Fenster erscheint nur, wenn es beim Sammel der Ordner probleme gegeben hat. " + _
                                    "Meist konnte das Programm einen Ordner nicht öffnen, weil die erforderliche Berechtigung fehlt. " + _
                                    "Diese Fehler haben keine Aufwirkung und können ignoriert werden!")
        TOL.SetToolTip(Me.BT6, "Wenn es lehre Ordner mit der Bezeichnung OldVersions gibt, können diese hier gelöscht werden.")
        TOL.SetToolTip(Me.DTP, "Bitte ein Datum auswählen, standardmäßig gibt das System 90 Tage vorher an.")

    End Sub

    Private Sub BT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT1.Click
        ' Wo soll gesucht werden

        FBD.ShowNewFolderButton = False
        ' Starting over hides every later step and zeroes all counters, so figures from an earlier
        ' folder never mix with the new one.
        BT2.Visible = False
        GB1.Visible = False
        GB2.Visible = False
        Stopp = False

        AnzahlPfade = 0
        AnzahlDateien = 0
        freierSpeicherplatz = 0
        Anzahlfrei = 0
        AnzahlSelect = 0
        LBAnzahl.Text = "0"
        LBDateiAnzahl.Text = "0"
        LBFreierspeicher.Text = "0"
        LBFreikByte.Text = "0"
        LBAnzahlSelect.Text = "0"

        If FBD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Suchpfad = FBD.SelectedPath
        Else
            ' Cancel clears the search path rather than keeping the earlier one.
            Suchpfad = ""
        End If

        DGV.Visible = False
        BT2.Visible = True
        Label3.Visible = True
        GB1.Visible = True
        AnzahlPfade = 0

    End Sub

    Private Sub BT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT2.Click
        BT3.Visible = False
        LB4.Visible = False
        BT2.Visible = False
        Label3.Visible = False

        LB1.Items.Clear()

        ' Both lists are new on each run, so repeating step 2 does not add folders or files twice.
        DateiSammlung = New ArrayList()
        SuchpfadSammlung = New ArrayList()
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        SammelPfade(Suchpfad, SuchpfadSammlung)
        Me.Cursor = Windows.Forms.Cursors.Default
        ' BTFehler is visible only when SammelPfade logged errors; step 3 then waits until
        ' BTFehler_Click closes the list.
        If BTFehler.Visible = False Then
            BT3.Visible = True
            LB4.Visible = True
        End If
        ' Empty matching folders are looked for right away, so BT6 can appear before any file is
        ' filtered.
        GetLeereOrdner(SuchpfadSammlung)
    End Sub

    Private Sub BTFehler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTFehler.Click
        LB1.Visible = False
        BTFehler.Visible = False
        BT3.Visible = True
        LB4.Visible = True
    End Sub

    Private Sub BT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT3.Click
        BT3.Visible = False
        LB4.Visible = False
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        ' Runs on the window's thread, so the window does not respond until every matched folder
        ' has been read.
        GetDateiNamen(SuchpfadSammlung)
        Me.Cursor = Windows.Forms.Cursors.Default
        BT4.Visible = True
        LB5.Visible = True
        GB2.Visible = True
    End Sub

    Private Sub BT4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT4.Click
        BT4.Visible = False
        LB5.Visible = False
        BTStopp.Visible = True

        ' Selection and size totals restart with each filter run because the grid is cleared
        ' below.
        LBFreierspeicher.Text = "0"
        freierSpeicherplatz = 0
        LBFreikByte.Text = "0"
        LBAnzahlSelect.Text = "0"
        Anzahlfrei = 0
        AnzahlSelect = 0

        DGV.Visible = True
        DGV.Rows.Clear()
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        ' Filtering runs on its own thread so the window stays responsive and BTStopp can be
        ' clicked; this handler returns at once, so the wait cursor shows only briefly.
        TH = New System.Threading.Thread(AddressOf PrüfeDatei)
        TH.Start()
        Me.Cursor = Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs on the window's thread after each filter run: the tick buttons appear, and with no rows
    ''' the grid, its context menu and the delete button are hidden instead.
    ''' </summary>
    Private Sub Dateiengesammelt() Handles Me.Ready
        AlleAuswählen.Visible = True
        keineAuswählen.Visible = True
        BTStopp.Visible = False
        ' Clears the stop request so the next run of PrüfeDatei does not end at its first file.
        Stopp = False

        If DGV.Rows.Count > 0 Then
            DGV.ContextMenuStrip = CMS
        Else
            DGV.ContextMenuStrip = Nothing
            DGV.Visible = False
            AlleAuswählen.Visible = False
            keineAuswählen.Visible = False
            DateienLöschen.Visible = False
        End If

    End Sub

    Private Sub BTStopp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTStopp.Click
        ' Set first so the worker ends at its next file even if Abort has no effect.
        Stopp = True
        ' Any exception here, including one from Abort, is swallowed; this handler then does not
        ' raise Ready.
        Try
            If TH.IsAlive Then
                TH.Abort()
                ' Raised directly because this handler already runs on the window's thread.
                RaiseEvent Ready()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub keineAuswählen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles keineAuswählen.Click
        For Each dgvr As DataGridViewRow In DGV.Rows
            dgvr.Cells(2).Value = False
        Next
    End Sub

    Private Sub AlleAuswählen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlleAuswählen.Click
        For Each dgvr As DataGridViewRow In DGV.Rows
            dgvr.Cells(2).Value = True
        Next
    End Sub

#Region "GetDateiNamen"

    ''' <summary>
    ''' Collects only files lying directly in each matched folder; files in its subfolders are not
    ''' read.
    ''' </summary>
    Private Sub GetDateiNamen(ByVal PfadSammlung As ArrayList)

        For Each AktDir As String In PfadSammlung
            DateiSammlung.AddRange(Directory.GetFiles(AktDir))
            AnzahlDateien = AnzahlDateien + Directory.GetFiles(AktDir).Length
            LBDateiAnzahl.Text = AnzahlDateien.ToString
            LBDateiAnzahl.Refresh()
        Next

    End Sub

#End Region

#Region "GetLeereOrdner"
    ''' <summary>
    ''' Rebuilds leereOrdner from the given folders and shows BT6 with their number, or hides it
    ''' when there are none.
    ''' </summary>
    Private Sub GetLeereOrdner(ByVal PfadSammlung As ArrayList)
        leereOrdner.Clear()
        For Each AktDir As String In PfadSammlung
            ' A folder counts as empty only without files and without subfolders.
            If Directory.GetFileSystemEntries(AktDir).Length = 0 Then
                leereOrdner.Add(AktDir)
            End If
        Next
        If leereOrdner.Count > 0 Then
            BT6.Visible = True
            BT6.Text = "Schritt 6 : " & leereOrdner.Count.ToString & " leere Ordner  mit der Bezeichnung. OldVersions löschen"
        Else
            BT6.Visible = False
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Worker-thread body of step 4. It walks DateiSammlung in order, adds each file older than the
    ''' picker date to the grid with its size, and ends early when Stopp is set.
    ''' </summary>
    Private Sub PrüfeDatei()
        Try
            For Each str As String In DateiSammlung
                If Not Stopp Then
                    Dim fi As FileInfo = New FileInfo(str)
                    ' Only files strictly older than the picker value are kept, and that value
                    ' includes the time of day. Files gone since step 3 are skipped.
                    If fi.Exists AndAlso fi.LastWriteTime < DTP.Value Then
                        ' The grid and the labels are changed on the window's own thread.
                        Me.Invoke(Sub()
                                      ' Size is the byte count divided by 1000 and rounded by CInt
                                      ' to the nearest integer, ties to even: 1500 bytes gives 2,
                                      ' 2500 gives 2, 499 gives 0. It goes into the grid as text
                                      ' and is read back with CInt in DGV_CellValueChanged.
                                      DGV.Rows.Add(fi.FullName, CInt(fi.Length / 1000).ToString, False)
                                      freierSpeicherplatz = freierSpeicherplatz + CInt(fi.Length / 1000)
                                      LBFreierspeicher.Text = freierSpeicherplatz.ToString
                                      LBFreierspeicher.Refresh()
                                      DGV.Refresh()
                                  End Sub)
                    End If
                Else
                    ' On stop the grid is repainted once so the rows added so far show, and they
                    ' stay there for ticking.
                    Me.Invoke(Sub() DGV.Refresh())
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try
        ' Dateiengesammelt runs on the window's thread. Ready still fires after any exception caught
        ' above; after Stopp, BTStopp_Click raises it.
        Me.Invoke(Sub() RaiseEvent Ready())
    End Sub


    Private SuchpfadSammlung As ArrayList
    ''' <summary>
    ''' Recursive walk below Pfad that appends matching folders to Sammlung. Each call catches its
    ''' own errors, so an unreadable folder loses only its own subtree and the walk goes on with its
    ''' siblings.
    ''' </summary>
    Private Sub SammelPfade(ByVal Pfad As String, ByRef Sammlung As ArrayList)

        Dim myAktDir As String


        Dim MyAktDirs() As String


        Try

            MyAktDirs = Directory.GetDirectories(Pfad)

            For Each myAktDir In MyAktDirs
                ' Contains tests the folder's own name, not the whole path, and is case-sensitive.
                ' A matching folder is not searched further, so its subfolders are never
                ' collected.
                If Path.GetFileName(myAktDir).Contains(SuchStr) Then
                    Sammlung.Add(myAktDir)
                    AnzahlPfade = AnzahlPfade + 1
                    ' The label is refreshed by hand because the busy window thread would not
                    ' repaint it otherwise.
                    LBAnzahl.Text = AnzahlPfade.ToString
                    LBAnzahl.Refresh()
                Else
                    SammelPfade(myAktDir, Sammlung)
                End If
            Next

        Catch ex As Exception
            ' Error messages pile up in LB1 for the whole run; BT2_Click clears them before the
            ' next one.
            LB1.Visible = True
            LB1.Items.Add(ex.Message)
            LB1.Refresh()
        End Try
        ' BTFehler is shown whenever LB1 holds messages. BT2_Click checks it to decide whether
        ' step 3 appears at once or only after the messages are closed.
        If LB1.Visible = True Then
            BTFehler.Visible = True
            BTFehler.Refresh()
        End If

    End Sub

    Private Sub SelectierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectierenToolStripMenuItem.Click
        ' Acts only on the highlighted rows, through the grid's context menu, which
        ' Dateiengesammelt attaches only when rows exist.
        For Each dgvr As DataGridViewRow In DGV.SelectedRows
            dgvr.Cells(2).Value = True
        Next
    End Sub

    Private Sub DeselectierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeselectierenToolStripMenuItem.Click
        For Each dgvr As DataGridViewRow In DGV.SelectedRows
            dgvr.Cells(2).Value = False
        Next
    End Sub

    Private Sub DateienLöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateienLöschen.Click
        ' Files are removed with File.Delete, which bypasses the recycle bin, so the question is
        ' asked every time.
        If MessageBox.Show("Die Dateien werden gelöscht und nicht in den Mülleinmer geschoben", "Dateien entgültig löschen?", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Me.Cursor = Windows.Forms.Cursors.WaitCursor
            Löschen()
            ' Folders emptied by the deletion are counted again so BT6 can offer them.
            GetLeereOrdner(SuchpfadSammlung)
            Me.Cursor = Windows.Forms.Cursors.Default
        Else
            'dialog wieder schließen
        End If

    End Sub

    ''' <summary>
    ''' Deletes the file of each ticked row, skipping paths that no longer exist, then clears the
    ''' grid and hides the result stage.
    ''' </summary>
    Private Sub Löschen()

        Try

            Dim MyFile As String
            For Each dgvr As DataGridViewRow In DGV.Rows
                If CBool(dgvr.Cells(2).Value) Then
                    MyFile = dgvr.Cells(0).Value.ToString

                    If System.IO.File.Exists(MyFile) Then
                        System.IO.File.Delete(MyFile)
                    End If
                End If
            Next

            ' Clearing happens only after every ticked file is gone; an exception on any file
            ' jumps to the message below and leaves the grid and the remaining files as they are.
            DGV.Rows.Clear()
            AlleAuswählen.Visible = False
            keineAuswählen.Visible = False
            DateienLöschen.Visible = False
            GB1.Visible = False
            GB2.Visible = False
            DGV.Visible = False


            AnzahlPfade = 0
            AnzahlDateien = 0
            freierSpeicherplatz = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Rows filtered for another date no longer fit, so they are cleared and step 4 is offered
    ''' again.
    ''' </summary>
    Private Sub DTP_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTP.ValueChanged
        ' A filter run still going for the earlier date is stopped before the grid is cleared.
        If TH IsNot Nothing AndAlso TH.IsAlive Then BTStopp_Click(sender, e)
        DGV.Rows.Clear()
        DGV.Visible = False
        BT4.Visible = True
        LB5.Visible = True
        ' Only the label is zeroed here; BT4_Click zeroes freierSpeicherplatz itself at the next
        ' run.
        LBFreierspeicher.Text = "0"
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        System.Diagnostics.Process.Start("www.tooling.example")
    End Sub

    ''' <summary>
    ''' Keeps AnzahlSelect and Anzahlfrei equal to the count and kB sum of ticked rows. Each row's
    ''' Tag holds its last counted state, which is Nothing for a new row and is read as False.
    ''' </summary>
    Private Sub DGV_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellValueChanged
        If e.ColumnIndex = 2 Then
            Dim ChkCell As DataGridViewCheckBoxCell = DGV(e.ColumnIndex, e.RowIndex)

            ' A DBNull value leaves the counters unchanged, and so does a value that the row's Tag
            ' shows as counted already: Mono also raises this event when the value stays the same.
            If Not DBNull.Value.Equals(ChkCell.Value) AndAlso CBool(ChkCell.Value) <> CBool(DGV.Rows(e.RowIndex).Tag) Then
                DGV.Rows(e.RowIndex).Tag = CBool(ChkCell.Value)
                If CBool(ChkCell.Value) = True Then
                    AnzahlSelect = AnzahlSelect + 1
                    ' For example, ticking a row whose size cell holds "2" adds 2 to Anzahlfrei,
                    ' and unticking it takes the 2 off again.
                    Anzahlfrei = Anzahlfrei + CInt(DGV(1, e.RowIndex).Value)
                    LBFreikByte.Text = Anzahlfrei.ToString
                    LBAnzahlSelect.Text = AnzahlSelect.ToString
                Else
                    AnzahlSelect = AnzahlSelect - 1
                    Anzahlfrei = Anzahlfrei - CInt(DGV(1, e.RowIndex).Value)
                    LBFreikByte.Text = Anzahlfrei.ToString
                    LBAnzahlSelect.Text = AnzahlSelect.ToString
                End If
            End If
            ' The delete button is shown exactly while at least one row is counted as ticked.
            If AnzahlSelect > 0 Then
                DateienLöschen.Visible = True
            Else
                DateienLöschen.Visible = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' A tick-box edit stays pending until it is committed; committing here makes CellValueChanged
    ''' fire on the click itself rather than when the cell loses focus.
    ''' </summary>
    Private Sub DGV_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV.CurrentCellDirtyStateChanged

        If DGV.IsCurrentCellDirty Then
            DGV.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Emptiness is checked again right before deleting, so a folder that got entries since the
    ''' last check is left in place.
    ''' </summary>
    Private Sub BT6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT6.Click

        GetLeereOrdner(SuchpfadSammlung)
        Try
            If leereOrdner.Count > 0 Then
                For Each ordnerPfad As String In leereOrdner
                    ' Directory.Delete without the recursive flag removes only empty folders; the
                    ' first exception ends the loop silently and the remaining folders stay.
                    System.IO.Directory.Delete(ordnerPfad)
                    ' Steps 3 and 5 and a later count no longer look for the deleted folder.
                    SuchpfadSammlung.Remove(ordnerPfad)
                Next
            End If
        Catch ex As Exception

        End Try
        BT6.Visible = False


    End Sub
End Class
