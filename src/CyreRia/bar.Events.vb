' Event handlers for a desktop bar form. The bar shows hover labels, takes screenshots, toggles a
' notepad window, shows a clock, keeps file shortcuts in an application area, and scrolls the
' applic and tabs panels a page at a time. Dropped files become shortcut records: text files under
' App_Path() "Apps\" that hold the original path. The fil and filo lists are kept index-aligned
' (full paths and record names), and tags picks the entry the context menus act on. The scroll
' buttons save the start position in fawal/kawal and start a timer that slides the panel by speed
' per tick. Separate tick handlers then enable or disable the buttons from the page counters
' sekarang/brp and skr/berapa.
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.IO
Namespace CyreRia
Partial Public Class bar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because every Handles clause below refers to controls it
    ''' creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only a left click acts: TakeScreenShot fills ssshot.PictureBox1 before ssshot is shown, so
    ''' the form appears already holding the capture; other buttons do nothing.
    ''' </summary>
    Private Sub sshot_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles sshot.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            TakeScreenShot(ssshot.PictureBox1)
            ssshot.Show()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Each MouseMove handler reuses the single namaapp label as a hover caption, making it visible
    ''' and setting its text; none of the handlers here hides it again.
    ''' </summary>
    Private Sub sshot_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles sshot.MouseMove
        namaapp.Visible = True
        namaapp.Text = "Screenshot"
    End Sub

    ''' <summary>
    ''' isnote tracks whether notepad is currently shown, so each left click flips between showing
    ''' and hiding it.
    ''' </summary>
    Private Sub note_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles note.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If isnote = False Then
                isnote = True
                ' The form is shown first and then moved to the saved Top and Left, so the
                ' restored position overrides wherever Show placed it.
                notepad.Show()
                ' Each position file is optional; a missing one leaves that coordinate unchanged.
                ' The whole file text is converted implicitly to an Integer, so it must contain
                ' just a number or the assignment throws.
                If File.Exists(App_Path() & "Resource\notetop.src") Then
                    Dim spp As New IO.StreamReader(App_Path() & "Resource\notetop.src")
                    notepad.Top = spp.ReadToEnd
                    spp.Close()
                End If
                If File.Exists(App_Path() & "Resource\noteleft.src") Then
                    Dim spp As New IO.StreamReader(App_Path() & "Resource\noteleft.src")
                    notepad.Left = spp.ReadToEnd
                    spp.Close()
                End If
            Else
                isnote = False
                notepad.Hide()
            End If
        End If
    End Sub

    Private Sub note_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles note.MouseMove
        namaapp.Visible = True
        namaapp.Text = "Easy Notepad"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub musics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles musics.Click

    End Sub

    ''' <summary>
    ''' Hour and Minute return integers, which become strings such as "7"; a length of 1 gets a
    ''' leading zero, so 7:05 shows as "07 : 05".
    ''' </summary>
    Private Sub jam_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jam.Tick
        Dim jam As String = Hour(Now)
        If Len(jam) < 2 Then
            jam = "0" & jam
        End If
        Dim menit As String = Minute(Now)
        If Len(menit) < 2 Then
            menit = "0" & menit
        End If
        waktu.Text = jam & " : " & menit
    End Sub

    'Applic

    Private Sub applic_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles applic.DragDrop
        ' FileDrop data is an array of full paths. For each path, fil gets the path, addpic places
        ' an icon at the current samping/bawah offsets with the new item's index, a record file is
        ' written, and filo gets the record name, so fil and filo grow in step.
        Dim FileList() As String = e.Data.GetData(DataFormats.FileDrop)
        For Each FileName As String In FileList
            ' primer keeps the full path, because FileName is reassigned to the bare name below
            ' and the record must store the original.
            Dim primer As String = FileName
            fil.Items.Add(FileName)
            addpic(FileName, False, applic, samping, bawah, fil.Items.Count - 1)
            ' A name without a dot is used whole. For "app.v2.exe", InStrRev finds the last dot at
            ' 7, so Left keeps 6 characters, giving "app.v2".
            If InStr(namain(FileName), ".") <> 0 Then
                ' Drops the extension of the namain result: its last dot and what follows, such as
                ' ".exe".
                FileName = Microsoft.VisualBasic.Left(namain(FileName), InStrRev(namain(FileName), ".") - 1)
            Else
                FileName = namain(FileName)
            End If
            ' StreamWriter creates the record file or overwrites an existing one of the same name;
            ' its only content is the original path, which the Open menu item later checks for
            ' existence.
            Dim s As New StreamWriter(App_Path() & "Apps\" & FileName & ".src")
            s.Write(primer)
            s.Close()
            filo.Items.Add(FileName)
            ' When sm differs from brp, placement restarts at x 3, one form height lower, and sm
            ' takes brp's value. Otherwise x advances by 49 (icon 44 plus gap 5), so icons land at
            ' 3, 52, 101.
            If sm <> brp Then
                samping = 3
                bawah = bawah + Me.Height
                sm = brp
            Else
                samping = samping + 44 + 5
            End If
        Next FileName
        ' After every drop the page counter returns to 1 and explore rebuilds the applic area.
        sekarang = 1
        explore(applic)
    End Sub

    ''' <summary>
    ''' Only file drops get the Copy effect; any other data leaves Effect at None, so DragDrop is
    ''' not raised for it.
    ''' </summary>
    Private Sub applic_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles applic.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect =
          DragDropEffects.Copy
    End Sub

    Private Sub applic_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles applic.MouseMove
        namaapp.Visible = True
        namaapp.Text = "Application Area : Drag your file here"
    End Sub

    ''' <summary>
    ''' The panel moves toward negative offsets. The start position goes into fawal/kawal, then the
    ''' panel is nudged 5 pixels at once and fila1 slides it the rest of a full Me.Height or
    ''' Me.Width. posisi "atas" or "bawah" means vertical movement; any other value means
    ''' horizontal.
    ''' </summary>
    Private Sub downf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles downf.Click
        fawal = applic.Top
        kawal = applic.Left
        fila1.Enabled = True
        If posisi = "atas" Or posisi = "bawah" Then
            applic.Top = fawal - Me.Height + 5
        Else
            applic.Left = kawal - Me.Width + 5
        End If
        ' sekarang is the current page and is capped at brp; Timer1 uses it to decide which scroll
        ' buttons stay enabled.
        sekarang = sekarang + 1
        If sekarang >= brp Then
            sekarang = brp
        End If
    End Sub

    ''' <summary>
    ''' Mirror of downf_Click: the panel moves the other way, fila2 animates it, and sekarang is
    ''' decremented with a floor of 0.
    ''' </summary>
    Private Sub upf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upf.Click
        fawal = applic.Top
        kawal = applic.Left
        fila2.Enabled = True
        If posisi = "atas" Or posisi = "bawah" Then
            applic.Top = fawal + Me.Height - 5
        Else
            applic.Left = kawal + Me.Width - 5
        End If
        sekarang = sekarang - 1
        If sekarang <= 0 Then
            sekarang = 0
        End If
    End Sub

    ''' <summary>
    ''' Each tick moves applic by speed and keeps upf disabled during the slide. Once the panel
    ''' passes the target it snaps to exactly fawal minus one page. Example: Height 40, fawal 0,
    ''' nudged to -35, speed 10 gives -45, which clamps to -40.
    ''' </summary>
    Private Sub fila1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fila1.Tick
        upf.Enabled = False
        ' The white background marks the panel as moving and is reset to Transparent only when the
        ' target is reached.
        applic.BackColor = Color.White
        If posisi = "atas" Or posisi = "bawah" Then
            applic.Top = applic.Top - speed
            If applic.Top <= fawal - Me.Height Then
                applic.Top = fawal - Me.Height
                upf.Enabled = True
                fila1.Enabled = False
                applic.BackColor = Color.Transparent
            End If
        Else
            applic.Left = applic.Left - speed
            If applic.Left <= kawal - Me.Width Then
                applic.Left = kawal - Me.Width
                upf.Enabled = True
                fila1.Enabled = False
                applic.BackColor = Color.Transparent
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of fila1_Tick for the opposite direction: downf stays disabled until applic reaches
    ''' fawal or kawal plus one full page.
    ''' </summary>
    Private Sub fila2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fila2.Tick
        downf.Enabled = False
        applic.BackColor = Color.White
        If posisi = "atas" Or posisi = "bawah" Then
            applic.Top = applic.Top + speed
            If applic.Top >= fawal + Me.Height Then
                applic.Top = fawal + Me.Height
                downf.Enabled = True
                fila2.Enabled = False
                applic.BackColor = Color.Transparent
            End If
        Else
            applic.Left = applic.Left + speed
            If applic.Left >= kawal + Me.Width Then
                applic.Left = kawal + Me.Width
                downf.Enabled = True
                fila2.Enabled = False
                applic.BackColor = Color.Transparent
            End If
        End If
    End Sub

    Private Sub waktu_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles waktu.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
        End If
    End Sub
    Private Sub home_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles home.Click

    End Sub
    Private Sub applic_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles applic.Paint

    End Sub

    'FileBar
    Private Sub tabs_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tabs.MouseMove
        namaapp.Visible = True
        namaapp.Text = "Category Area : Manage Your Shortcut"
    End Sub

    Private Sub tabs_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tabs.Paint

    End Sub

    ''' <summary>
    ''' Same slide as fila1_Tick applied to tabs with fup. fawal and kawal are shared with the
    ''' applic handlers, so each slide relies on them not being reset by another scroll click before
    ''' it ends.
    ''' </summary>
    Private Sub fol1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fol1.Tick
        fup.Enabled = False
        tabs.BackColor = Color.White
        If posisi = "atas" Or posisi = "bawah" Then
            tabs.Top = tabs.Top - speed
            If tabs.Top <= fawal - Me.Height Then
                tabs.Top = fawal - Me.Height
                fup.Enabled = True
                fol1.Enabled = False
                tabs.BackColor = Color.Transparent
            End If
        Else
            tabs.Left = tabs.Left - speed
            If tabs.Left <= kawal - Me.Width Then
                tabs.Left = kawal - Me.Width
                fup.Enabled = True
                fol1.Enabled = False
                tabs.BackColor = Color.Transparent
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of fol1_Tick: tabs moves toward positive offsets, and fdown stays disabled until the
    ''' target is reached.
    ''' </summary>
    Private Sub fol2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fol2.Tick
        fdown.Enabled = False
        tabs.BackColor = Color.White
        If posisi = "atas" Or posisi = "bawah" Then
            tabs.Top = tabs.Top + speed
            If tabs.Top >= fawal + Me.Height Then
                tabs.Top = fawal + Me.Height
                fdown.Enabled = True
                fol2.Enabled = False
                tabs.BackColor = Color.Transparent
            End If
        Else
            tabs.Left = tabs.Left + speed
            If tabs.Left >= kawal + Me.Width Then
                tabs.Left = kawal + Me.Width
                fdown.Enabled = True
                fol2.Enabled = False
                tabs.BackColor = Color.Transparent
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike upf_Click, the counter here changes before the start position is saved; the order
    ''' makes no difference because the two do not depend on each other. skr has a floor of 0.
    ''' </summary>
    Private Sub fup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fup.Click
        skr = skr - 1
        fawal = tabs.Top
        kawal = tabs.Left
        fol2.Enabled = True
        If posisi = "atas" Or posisi = "bawah" Then
            tabs.Top = fawal + Me.Height - 5
        Else
            tabs.Left = kawal + Me.Width - 5
        End If
        If skr <= 0 Then
            skr = 0
        End If
    End Sub

    ''' <summary>
    ''' skr is capped at berapa after the increment; Timer2 compares the two to enable or disable
    ''' the tab scroll buttons.
    ''' </summary>
    Private Sub fdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fdown.Click
        fawal = tabs.Top
        kawal = tabs.Left
        fol1.Enabled = True
        If posisi = "atas" Or posisi = "bawah" Then
            tabs.Top = fawal - Me.Height + 5
        Else
            tabs.Left = kawal - Me.Width + 5
        End If
        skr = skr + 1
        If skr > berapa Then skr = berapa
    End Sub

    Private Sub filemenu_Closed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosedEventArgs) Handles filemenu.Closed

    End Sub

    ''' <summary>
    ''' isright is True only while filemenu or menu2 is open: each Opening sets it and each Closing
    ''' clears it.
    ''' </summary>
    Private Sub filemenu_Closing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles filemenu.Closing
        isright = False
    End Sub

    Private Sub filemenu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles filemenu.LostFocus

    End Sub

    Private Sub filemenu_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles filemenu.Opening
        isright = True
    End Sub

    ''' <summary>
    ''' tags indexes both fil (full paths) and filo (record names) for the shortcut the menu was
    ''' opened on.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        ' Folders pass this check as well, and bukain opens them in the shell.
        If File.Exists(fil.Items(tags)) = True Or Directory.Exists(fil.Items(tags)) = True Then
            bukain(fil.Items(tags))
        Else
            ' When the target is gone, the user is told, its record file under "Apps\" is deleted
            ' if present, and explore redraws the area.
            MsgBox("Failed to launch because the file is no longer exists or have been moved", MsgBoxStyle.Exclamation, "Error")
            fil.Items.Remove(tags)
            If File.Exists(App_Path() & "Apps\" & filo.Items(tags) & ".src") = True Then
                File.Delete(App_Path() & "Apps\" & filo.Items(tags) & ".src")
            End If
            filo.Items.Remove(tags)
            explore(applic)
        End If
    End Sub

    Private Sub OpenFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFolderToolStripMenuItem.Click
        ' The parent folder comes from cutting the name plus one separator off the end. If namain
        ' gives "app.exe" for "C:\Tools\app.exe", Left keeps 16-7-1 = 8 characters, "C:\Tools".
        If File.Exists(fil.Items(tags)) = True Or Directory.Exists(fil.Items(tags)) = True Then
            ' This local posisi shadows the form-level posisi, so the scroll direction setting is
            ' not touched here.
            Dim posisi As String = fil.Items(tags)
            Dim namafile As String = namain(fil.Items(tags))
            Dim panjang As Integer = Len(namafile)
            posisi = Microsoft.VisualBasic.Left(posisi, Len(posisi) - panjang - 1)
            bukain(posisi)
        Else
            MsgBox("Failed to launch because folder location is not found", MsgBoxStyle.Exclamation, "Error")
        End If
    End Sub

    Private Sub ChangePictureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangePictureToolStripMenuItem.Click
        ' FileName is cleared first so an earlier choice is not preselected; Cancel exits with
        ' nothing written.
        ope.FileName = ""
        ope.Filter = "PNG File (*.png)|*.png"
        If ope.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Dim re As String = ope.FileName
        Dim lapa As String = filo.Items(tags)
        ' The picture record is named after the shortcut's record name from filo and holds only
        ' the chosen PNG path; explore is then called to redraw with it.
        Dim sp As New IO.StreamWriter(App_Path() & "Apps Picture\" & lapa & ".src")
        sp.Write(re)
        sp.Close()
        explore(applic)
    End Sub

    Private Sub RenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameToolStripMenuItem.Click
        ' InputBox returns an empty string on Cancel as well as on empty input, and both exit
        ' without changes.
        Dim lapa As String = InputBox("Enter New Name For This Shortcut :", "Rename", "")
        If lapa = "" Then
            Exit Sub
        End If
        ' Both the record and its picture record are renamed to the new name, and then the filo
        ' entry. The VB Rename call throws on a name it cannot use or on an existing target, and
        ' any exception here shows the message instead.
        Try


            If System.IO.File.Exists(App_Path() & "Apps\" & filo.Items(tags) & ".src") = True Then
                Rename(App_Path() & "Apps\" & filo.Items(tags) & ".src", App_Path() & "Apps\" & lapa & ".src")
            End If
            If System.IO.File.Exists(App_Path() & "Apps Picture\" & filo.Items(tags) & ".src") = True Then
                Rename(App_Path() & "Apps Picture\" & filo.Items(tags) & ".src", App_Path() & "Apps Picture\" & lapa & ".src")
            End If
            filo.Items(tags) = lapa
        Catch
            MsgBox("Shortcut name cannot included some special characther", MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub
    Private Sub RemoveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub note_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Deletes the shortcut's record and picture record for tags, then resets the page to 1 and
    ''' rebuilds the area with explore.
    ''' </summary>
    Private Sub RemoveToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        If File.Exists(App_Path() & "Apps\" & filo.Items(tags) & ".src") = True Then
            File.Delete(App_Path() & "Apps\" & filo.Items(tags) & ".src")
        End If
        If File.Exists(App_Path() & "Apps Picture\" & filo.Items(tags) & ".src") = True Then
            File.Delete(App_Path() & "Apps Picture\" & filo.Items(tags) & ".src")
        End If
        sekarang = 1
        explore(applic)
    End Sub

    ''' <summary>
    ''' The second If decides the final value. check is disabled while isclicked is True or when
    ''' both menus are visible, and enabled in every other case.
    ''' </summary>
    Private Sub bugsz_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If filemenu.Visible = True Or menu2.Visible = True Then
            check.Enabled = False
        Else
            check.Enabled = True
        End If
        If isclicked = True Then
            check.Enabled = False
        Else
            If filemenu.Visible = False Or menu2.Visible = False Then
                check.Enabled = True
            Else
                check.Enabled = False
            End If
        End If
    End Sub

    Private Sub menu2_Closed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosedEventArgs) Handles menu2.Closed

    End Sub

    Private Sub menu2_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles menu2.Closing
        isright = False
    End Sub

    Private Sub menu2_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles menu2.Opening
        isright = True
    End Sub

    ''' <summary>
    ''' Categories are folders under "Tab\" named by the fold entry, each with an optional picture
    ''' record under "Tab Picture\". Both are renamed, then the fold entry; any exception shows the
    ''' message.
    ''' </summary>
    Private Sub RenameToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameToolStripMenuItem1.Click
        Dim lapa As String = InputBox("Please insert new name for this category", "Rename", "")
        If lapa = "" Then
            Exit Sub
        End If
        Try
            If System.IO.Directory.Exists(App_Path() & "Tab\" & fold.Items(tags)) = True Then
                Rename(App_Path() & "Tab\" & fold.Items(tags), App_Path() & "Tab\" & lapa)
            End If
            If System.IO.File.Exists(App_Path() & "Tab Picture\" & fold.Items(tags) & ".src") = True Then
                Rename(App_Path() & "Tab Picture\" & fold.Items(tags) & ".src", App_Path() & "Tab Picture\" & lapa & ".src")
            End If
            fold.Items(tags) = lapa
        Catch
            MsgBox("Category name cannot include special charachter", MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the shortcut picture change, but the record goes under "Tab Picture\" using the
    ''' fold name, and tabexplore redraws the categories.
    ''' </summary>
    Private Sub ChangePictureToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangePictureToolStripMenuItem1.Click
        ope.FileName = ""
        ope.Filter = "PNG File (*.png)|*.png"
        If ope.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Dim re As String = ope.FileName
        Dim lapa As String = fold.Items(tags)
        Dim sp As New IO.StreamWriter(App_Path() & "Tab Picture\" & lapa & ".src")
        sp.Write(re)
        sp.Close()
        tabexplore()
    End Sub

    ''' <summary>
    ''' The new record goes inside the selected category's folder, named after the chosen file
    ''' without its extension. catbar.adder is then given that folder.
    ''' </summary>
    Private Sub AddFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddFileToolStripMenuItem.Click
        ofd.FileName = ""
        If ofd.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Dim tx As String = ofd.FileName
        Dim tg As String = namain(tx)
        ' Drops the extension as for a dropped file. The full path tx is what goes into the
        ' record.
        If InStr(tg, ".") <> 0 Then tg = Microsoft.VisualBasic.Left(tg, InStrRev(tg, ".") - 1)
        tg = tg & ".src"
        tg = App_Path() & "Tab\" & fold.Items(tags) & "\" & tg
        Dim bw As New IO.StreamWriter(tg)
        bw.Write(tx)
        bw.Close()
        catbar.adder(App_Path() & "Tab\" & fold.Items(tags))
    End Sub

    ''' <summary>
    ''' Folder names keep any dots, so no extension is cut before ".src" is appended. The record
    ''' holds the selected folder path.
    ''' </summary>
    Private Sub AddFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddFolderToolStripMenuItem.Click
        If fbd.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Dim tx As String = fbd.SelectedPath
        Dim tg As String = namain(tx)
        tg = App_Path() & "Tab\" & fold.Items(tags) & "\" & tg & ".src"
        Dim bw As New IO.StreamWriter(tg)
        bw.Write(tx)
        bw.Close()
        catbar.adder(App_Path() & "Tab" & "\" & fold.Items(tags))
    End Sub

    ''' <summary>
    ''' Directory.Delete with True removes the category folder and every record inside it. The
    ''' picture record goes too, skr returns to 1, catbar.animab is started, and tabexplore rebuilds
    ''' the category list.
    ''' </summary>
    Private Sub RemoveToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem1.Click
        skr = 1
        If System.IO.Directory.Exists(App_Path() & "Tab\" & fold.Items(tags)) = True Then
            System.IO.Directory.Delete(App_Path() & "Tab\" & fold.Items(tags), True)
        End If
        If System.IO.File.Exists(App_Path() & "Tab Picture\" & fold.Items(tags) & ".src") = True Then
            System.IO.File.Delete(App_Path() & "Tab Picture\" & fold.Items(tags) & ".src")
        End If
        catbar.animab.Enabled = True
        tabexplore()
    End Sub

    ''' <summary>
    ''' The buttons are polled from the page counter rather than set in the click handlers. With brp
    ''' 3, page 1 disables upf only and page 3 disables downf only.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If sekarang >= brp Then
            downf.Enabled = False
        Else
            downf.Enabled = True
        End If
        If sekarang <= 1 Then
            upf.Enabled = False
        Else
            upf.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The same polling applies to the tab buttons using skr and berapa; while catb is True both
    ''' buttons stay disabled whatever the page.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If catb = False Then
            If skr >= berapa Then
                fdown.Enabled = False
            Else
                fdown.Enabled = True
            End If
            If skr <= 1 Then
                fup.Enabled = False
            Else
                fup.Enabled = True
            End If
        Else
            fdown.Enabled = False
            fup.Enabled = False
        End If
    End Sub

    Private Sub scheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Same logic as bugsz_Tick: only the second If's result lasts, so check is disabled while
    ''' isclicked is True or when both menus are visible.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If filemenu.Visible = True Or menu2.Visible = True Then
            check.Enabled = False
        Else
            check.Enabled = True
        End If
        If isclicked = True Then
            check.Enabled = False
        Else
            If filemenu.Visible = False Or menu2.Visible = False Then
                check.Enabled = True
            Else
                check.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicks on namaapp, musik and waktu all lead to the same modek call.
    ''' </summary>
    Private Sub namaapp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles namaapp.Click
        modek()
    End Sub

    Private Sub musik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles musik.Click
        modek()
    End Sub

    Private Sub waktu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles waktu.Click
        modek()
    End Sub

    Private Sub sshot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sshot.Click

    End Sub

    Private Sub xtbar_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles xtbar.Paint

    End Sub
    Private Sub tools_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tools.Click

    End Sub

    Private Sub note_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles note.Click

    End Sub

    Private Sub musics_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles musics.MouseDoubleClick

    End Sub

    Private Sub home_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles home.MouseDoubleClick

    End Sub

    ''' <summary>
    ''' Unconditionally disables check on every tick.
    ''' </summary>
    Private Sub Timer3_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        check.Enabled = False
    End Sub

    Private Sub acc_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles acc.Paint

    End Sub
End Class
End Namespace
