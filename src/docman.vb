' Keeps a list of document files and web or email links attached to either a customer or an order,
' stored as fixed-length 175-character records in a shared random-access file. Showing the form
' picks the filter key and file, loads only the matching records into the 1-based Docman0 array
' and fills a virtual ListView from it. Adding copies the chosen file into a docman folder beside
' the data, then Savenewdoc writes a record into a blank slot or at the end. Deleting blanks a
' record in place so a later save can reuse it. Open and write calls retry while the file is
' locked by another user.
Option Explicit On
Imports System.Threading.Thread
Imports System.IO
Imports System.IO.FileSystem
Imports Microsoft.VisualBasic.Interaction
Imports System.Diagnostics.Process

Public Class docmanform

    ''' <summary>
    ''' One on-disk record. The fixed widths 10+15+100+50 add up to DocLN (175), and LOADdocFile
    ''' reads the same fields by position (1, 11, 26 and 126), so changing a width means changing
    ''' both places.
    ''' </summary>
    Public Structure docman
        <VBFixedString(10)> Dim recnum0 As String
        <VBFixedString(15)> Dim index0 As String
        <VBFixedString(100)> Dim docname0 As String
        <VBFixedString(50)> Dim note0 As String
        ''' <summary>
        ''' Returns the index field when SortIndex is 1, and the document name otherwise.
        ''' </summary>
        Public Overrides Function ToString() As String
            If SortIndex = 1 Then Return index0
            Return docname0
        End Function
    End Structure

    Dim currentdirectory As String
    Dim myDocumentsPath As String = " "
    Dim newfile As String
    Public findindex As String
    Dim rf As Integer

    Dim docfileName As String
    ''' <summary>
    ''' Docman0 holds only the records matching findindex, from slot 1 to DocArrayEndi. Docrec0 is
    ''' the staging record that the save and delete paths fill before writing.
    ''' </summary>
    Public Docman0() As docman, Docrec0 As docman
    Public DocLN As Integer = 175
    ''' <summary>
    ''' DocArrayEndi counts the loaded entries, DocFileEndi the records in the file, DocArayNum is
    ''' the 1-based array position of the current entry, Doclistnum its 0-based list row, DocRecNum
    ''' its record number in the file, and docsort the column used for sorting and the "*" marker.
    ''' </summary>
    Public DocArrayEndi As Integer, DocFileEndi As Integer, DocArayNum As Integer, Doclistnum As Integer,
     DocRecNum As Integer, docsort As Integer

    Private Sub docmanform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\ Orders - " & bizName
        ' Starts sorted on the name column, so that column's header carries the "*" marker, which
        ' ColumnClick later moves.
        docsort = 2
        If NetPath = "" Then
            DocList.Columns(docsort).Text = "*   Document Name  ( " & CurDir() & "\Docman\ )"
        Else
            DocList.Columns(docsort).Text = "*   Document Name  ( " & NetPath & "Docman\ )"
        End If
    End Sub

    Private Sub docmanform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' Mono ends ShowDialog on Hide, but enables the other forms again only for a dialog result.
        If Not Visible And Modal And DialogResult = DialogResult.None Then DialogResult = DialogResult.Cancel
        If Not Visible Then Exit Sub

        ' Type 0 filters on the customer record number, and any other type filters on the invoice
        ' number. Both are padded to the 15-character index width. For example, custrecnum 42
        ' becomes "42" followed by 13 spaces, which matches the stored field exactly.
        If DocManType = 0 Then
            findindex = UCase(Trim(Str(custrecnum))).PadRight(15)
            docfileName = "creddoc.bdf"
        Else
            findindex = InvNumber.ToString.PadRight(15)
            docfileName = Pre & "OrdDoc.bdf"
        End If

        ' Reloads from disk on every show, so entries added or deleted by other users since the
        ' last visit appear.
        LOADdocFile(docfileName, DocFileEndi, DocLN)
        resetdoclist()
        ' Makes the next add start browsing from My Documents again.
        myDocumentsPath = " "

    End Sub

    Public Sub resetdoclist()

        On Error Resume Next
        ' Clamps the current position into 1..DocArrayEndi so the selection code below has a valid
        ' row.
        If DocArayNum = 0 Or DocArayNum > DocArrayEndi Then DocArayNum = 1

        DocList.BeginUpdate()
        If DocArrayEndi > 1 Then
            ArraySort(Docman0, docsort, 1, DocArrayEndi)
        End If
        ' After the sort, the entry moves, so it is found again by its file record number. This
        ' keeps the same document selected after a save or a column change.
        For I = 1 To DocArrayEndi
            If DocRecNum = Val(Docman0(I).recnum0) Then
                DocArayNum = I
                Exit For
            End If
        Next I

        ' With no entries, selecting row -1 below raises an error, which On Error Resume Next
        ' skips.
        DocList.VirtualListSize = DocArrayEndi
        Doclistnum = DocArayNum - 1

        DocList.MultiSelect = False
        DocList.Items(Doclistnum).Focused = True
        DocList.Items(Doclistnum).Selected = True
        DocList.EnsureVisible(Doclistnum)
        DocList.Focus()
        DocList.EndUpdate()
        helpbox.Text = Trim(Docman0(DocArayNum).note0)
    End Sub

    Private Sub DocList_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles DocList.RetrieveVirtualItem
        ' List rows are 0-based and the array is 1-based, hence the +1 on every access.
        e.Item = New ListViewItem(Docman0(e.ItemIndex + 1).recnum0)


        If (e.ItemIndex + 1) Mod 2 = 0 Then e.Item.BackColor = Color.FromArgb(235, 240, 240) Else e.Item.BackColor = Color.FromArgb(255, 255, 255)

        e.Item.SubItems.Add(Trim(Docman0(e.ItemIndex + 1).index0) & "_")
        Dim u As String = Trim(Docman0(e.ItemIndex + 1).docname0)
        u = u.Substring(u.LastIndexOf("\") + 1)
        ' Shows only the file name without the key prefix. For example, "...\docman\42_Report.doc"
        ' becomes "42_Report.doc" after the path is cut, then "Report.doc" after the first
        ' underscore. A link with no backslash or underscore is shown whole.
        e.Item.SubItems.Add(u.Substring(u.IndexOf("_") + 1))

    End Sub

    Public Sub LOADdocFile(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim k As Integer = 0

        On Error GoTo L0

        ' Opening with LockReadWrite waits out other writers. Error 70 or 75 lands in the retry
        ' handler at L0.
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' Record count is the length divided by the record width. An empty file gives 0, which
        ' leaves a blank 50-slot array.
        endi = Format(LOF(2) / ln, "0")

        If endi = 0 Then
            FileClose(2)
            ReDim Docman0(50)
            DocArrayEndi = 0
            Exit Sub
        End If


        FileClose(2)
        endi = 1
        ' Reopened as a shared read stream so the whole file can be read sequentially in
        ' ln-character blocks. The count is recomputed from the stream length.
        Dim fs As New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        endi = Val(fs.Length) / ln

        ' 50 spare slots let the add handlers increment DocArrayEndi and store new entries without
        ' resizing.
        ReDim Docman0(endi + 50)
        Dim ds As New StreamReader(fs)
        Dim text As Char() = New Char(ln) {}
        DocArrayEndi = 0
        For I = 1 To endi
            ds.ReadBlock(text, 0, ln)

            ' Keeps only records whose index field matches the key. Other owners' records and
            ' blanked deleted slots are skipped but still counted in endi.
            If findindex = UCase(Mid(New String(text), 11, 15)) Then
                DocArrayEndi = DocArrayEndi + 1
                Docman0(DocArrayEndi).recnum0 = Mid(New String(text), 1, 10)
                Docman0(DocArrayEndi).index0 = Mid(New String(text), 11, 15)
                Docman0(DocArrayEndi).docname0 = Mid(New String(text), 26, 100)

                Docman0(DocArrayEndi).note0 = Mid(New String(text), 126, 50)
            End If

        Next I
        ds = Nothing
        fs.Close()

        Exit Sub
L0:
        ' Errors 70 and 75 mean the file is in use. Resume repeats the failing statement after a
        ' one-second pause, five times silently, then asks the user. Retry resets the counter.
        ' Cancel falls through to cleanup.
        If Err.Number = 70 Or Err.Number = 75 Then
            Sleep(1000)
            k = k + 1
            If k = 6 Then
                If MsgBox(openname & Err.Description & " - " &
                   Str(Err.Number), MsgBoxStyle.RetryCancel Or MsgBoxStyle.SystemModal,
                    "File locked") = MsgBoxResult.Retry Then
                    k = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' Any other failure, or a cancel, closes both handles, reports the record reached, and
        ' returns endi 0.
        ds = Nothing
        If fs IsNot Nothing Then
            fs.Close()
        End If
        FileClose(2)

        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub

    Public Sub Savenewdoc(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim k As Integer = 0
        On Error GoTo L0

        ' First pass reads without a lock to find a reusable slot. A record whose index field is
        ' all blank is one that DelDocBut cleared.
        Dim fs As New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        endi = Val(fs.Length) / ln
        Dim ds As New StreamReader(fs)
        Dim text As Char() = New Char(ln) {}
        rcnum = 0

        For I = 1 To endi
            ds.ReadBlock(text, 0, ln)
            ' Reuses the first blank slot so deletions do not leave the file growing. rcnum stays
            ' 0 when none is free.
            If Trim(Mid(New String(text), 11, 15)) = "" Then
                rcnum = I
                Exit For
            End If
        Next I
        ds = Nothing
        fs.Close()

        ' The file is locked only for the write itself.
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        If rcnum = 0 Then
            ' No free slot, so the record is appended. For example, a 12-record file gets record
            ' 13, and endi becomes 13.
            rcnum = endi + 1
            endi = endi + 1
            ' Files are capped at 20000 records. Returning endi 0 tells the caller the save
            ' failed.
            If endi > 20000 Then
                MsgBox("Document File is FULL 20000 only")
                FileClose(1)
                endi = 0
                Exit Sub
            End If
        End If
        ' rcnum is ByRef to DocRecNum, so after the save resetdoclist can find and select the new
        ' entry by this number.
        Docrec0.recnum0 = Format(rcnum, "0").PadRight(15)

        ' The caller has already incremented DocArrayEndi, so this fills the new in-memory slot
        ' without reloading the file.
        Docman0(DocArrayEndi) = Docrec0

        FilePut(1, Docrec0, rcnum)
        FileClose(1)
        Exit Sub
L0:
        ' Same lock-retry scheme as LOADdocFile. A missing file or any other error leaves endi 0
        ' and shows a message.
        If Err.Number = 70 Or Err.Number = 75 Then
            Sleep(1000)
            k = k + 1
            If k = 6 Then
                If MsgBox(openname & Err.Description & " - " &
                   Str(Err.Number), MsgBoxStyle.RetryCancel Or MsgBoxStyle.SystemModal,
                    "File locked") = MsgBoxResult.Retry Then
                    k = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        On Error Resume Next
        FileClose(1)
        endi = 0
        MsgBox(openname & " Save New doc Record could not be saved " & Str(Err.Number) & " - " & Err.Description)
    End Sub

    Private Sub adddocBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles adddocBut.Click

        On Error Resume Next
        PictureBox1.Visible = False
        ' Remembers the working directory, because the dialog may change it and the docman paths
        ' below are built from it.
        currentdirectory = CurDir() & "\"
        ' Creates the folder on first use. When it already exists, the error is ignored.
        MkDir(NetPath & "docman")
        If Trim(myDocumentsPath) = "" Then
            myDocumentsPath = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        End If
        OpenFileDialog1.InitialDirectory = myDocumentsPath & "\"
        OpenFileDialog1.FileName = ""

' Loop target used when the user declines to overwrite a clashing name and must pick or rename
' again.
L1:
        OpenFileDialog1.Filter = "Documents (*.doc *.txt *.rtf *.xls *.pps *.one *.bmp *.jpg *.gif *.wmf *.tif *.pif)|*.doc;*.txt;*.rtf;*.xls;*.pps;*.one;*.bmp;*.gif;*.jpg;*.wmf;*.tif;*.pif|All files (*.*)|*.*"
        OpenFileDialog1.ShowDialog()
        Me.BringToFront()
        newfile = OpenFileDialog1.FileName
        ChDir(currentdirectory)
        ' A cancelled dialog leaves an empty file name, so nothing is added.
        If newfile.Substring(newfile.LastIndexOf("\") + 1) = "" Then Exit Sub

        ' A file picked from a docman folder already carries a key prefix up to its first
        ' underscore. That prefix is dropped so it is not doubled, for example "42_Report.doc"
        ' becomes "Report.doc" before the new key is added.
        If InStr(UCase(newfile), "\DOCMAN\") > 0 Then
            Rub = newfile.Substring(newfile.LastIndexOf("\") + 1)
            If InStr(Rub, "_") > 0 Then
                I = InStr(Rub, "_")
                Rub = Microsoft.VisualBasic.Right(Rub, Rub.Length - I)
            End If
        Else
            Rub = newfile.Substring(newfile.LastIndexOfAny("\/".ToCharArray) + 1)
        End If
        If newfile.Length <> 0 And OpenFileDialog1.CheckFileExists Then
            If NetPath = "" Then
                ' Target is docman\<key>_<name> under the local directory or the network path.
                ' Only the path is built here, and docOKsave does the copy.
                Rub = currentdirectory & "docman\" & BCaseF(Trim(findindex) & "_" & Rub)
            Else
                Rub = NetPath & "docman\" & BCaseF(Trim(findindex) & "_" & Rub)
            End If
            Dim fileinf As New System.IO.FileInfo(Rub)
            If fileinf.Exists Then
                J = MsgBox("This File - " & Rub & vbCr & "Is already in the 'Docman' Folder" & vbCr & vbCr & "DO YOU WISH TO OVER WRIGHT", vbQuestion Or vbYesNo)
                ' 6 is the Yes result. The old copy is deleted so the new one can take its name.
                If J = 6 Then
                    Microsoft.VisualBasic.FileSystem.Kill(Rub)
                Else
                    MsgBox("A file with the same Name is already saved to this folder" & vbCr & Rub & vbCr & "Rename file in open dialog box first by Right clicking on the file name.", MsgBoxStyle.Critical)
                    OpenFileDialog1.InitialDirectory = Mid(newfile, 1, newfile.LastIndexOf("\")) & "\"
                    OpenFileDialog1.FileName = ""
                    GoTo L1
                End If
            End If
            ' The next add starts browsing in the folder just used.
            myDocumentsPath = Mid(newfile, 1, newfile.LastIndexOf("\")) & "\"
            ' Locks the main controls while the new-document panel collects a note, until Save or
            ' Exit re-enables them.
            topPanel.Enabled = False
            DocList.Enabled = False
            butPanel.Enabled = False
            newDocPanel.Visible = True
            fileLabel.Text = Rub
            NewNoteBox.Text = ""
            WebAddbox.Focus()
        End If
    End Sub

    Private Sub docOKsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles docOKsave.Click
        On Error Resume Next
        If NetPath = "" Then
            FileCopy(newfile, Rub)
        Else
            FileCopy(newfile, Rub)
        End If
        ' A failed copy aborts before any record is written, so no link points at a missing file.
        If Err.Number <> 0 Then
            MsgBox(newfile & " Document could not be copied " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Incremented first because Savenewdoc stores Docrec0 at Docman0(DocArrayEndi).
        DocArrayEndi = DocArrayEndi + 1
        Docrec0.index0 = findindex
        Docrec0.docname0 = Rub
        Docrec0.note0 = NewNoteBox.Text
        ' H receives the file's record count back, or 0 when the save failed.
        H = DocFileEndi
        Savenewdoc(docfileName, H, DocRecNum, DocLN)
        If H = 0 Then
            MsgBox("File link may not have been saved", vbInformation)
        Else
            topPanel.Enabled = True
            DocList.Enabled = True
            butPanel.Enabled = True
            newDocPanel.Visible = False
            resetdoclist()
            ' Refreshes the note and preview for the newly selected entry.
            DocList_Click(sender, e)
        End If
    End Sub

    Private Sub ExitNewDocBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitNewDocBut.Click
        topPanel.Enabled = True
        DocList.Enabled = True
        butPanel.Enabled = True
        newDocPanel.Visible = False
    End Sub

    Private Sub DocList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DocList.Click
        If DocList.SelectedIndices.Count > 0 Then
            DocArayNum = DocList.FocusedItem.Index + 1
            helpbox.Text = Trim(Docman0(DocArayNum).note0)
        End If
        PictureBox1.Visible = False
        Timer2.Enabled = False
        Timer2.Interval = 300
        Timer2.Enabled = True
    End Sub

    Private Sub ExitBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitBut.Click
        If DocManType = 0 Then
            ' For a customer, reloads its record, sets its document flag to "1" when any entries
            ' remain or "0" otherwise, and writes it back. For an order, only the in-memory header
            ' flag is set.
            Call loadone("SNamedata.bw1", 0, custrecnum, 10, custln)
            If DocArrayEndi > 0 Then custrec0.doc0 = "1" Else custrec0.doc0 = "0"
            Call saveone("SNamedata.bw1", 0, custrecnum, 10, custln)
        Else
            If DocArrayEndi > 0 Then IvTopRec0.doctag0 = "1" Else IvTopRec0.doctag0 = "0"

        End If

        PictureBox1.Visible = False
        DocList.Focus()
        ' Hiding, not closing, lets VisibleChanged reload on the next show and end a modal
        ' session.
        Me.Hide()
    End Sub

    Private Sub ExitNewWebBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitNewWebBut.Click
        topPanel.Enabled = True
        DocList.Enabled = True
        butPanel.Enabled = True
        NewWebPanel.Visible = False
    End Sub

    Private Sub OkNewWebBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkNewWebBut.Click
        On Error Resume Next
        Rub = LCase(Trim(WebAddbox.Text))
        If EmailOpt.Checked Then
            ' An email address needs an "@" past the first character and no spaces. An "@" in
            ' position 1 makes InStr return 1, which is rejected.
            If InStr(Rub, "@") < 2 Or InStr(Rub, " ") > 0 Then
                MsgBox("Address is not valid please check for 'Spaces' in text or no '@'.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If Mid(Rub, 1, 7) <> "mailto:" Then Rub = "mailto:" + Rub
        Else
            If InStr(Rub, " ") > 0 Then
                MsgBox("Address is not valid please check for Spaces in text.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If Mid(Rub, 1, 7) <> "http://" And Mid(Rub, 1, 8) <> "https://" Then Rub = "http://" + Rub
        End If

        ' As with documents, the in-memory count is raised before Savenewdoc fills that slot.
        DocArrayEndi = DocArrayEndi + 1
        Docrec0.index0 = findindex
        Docrec0.docname0 = Rub
        Docrec0.note0 = WebNoteBox.Text
        H = DocFileEndi
        Savenewdoc(docfileName, H, DocRecNum, DocLN)
        If H = 0 Then
            MsgBox("File link may not have been saved", vbExclamation)
        Else
            topPanel.Enabled = True
            DocList.Enabled = True
            butPanel.Enabled = True
            NewWebPanel.Visible = False
            resetdoclist()
        End If
    End Sub

    Private Sub AddWebBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddWebBut.Click
        PictureBox1.Visible = False

        topPanel.Enabled = False
        DocList.Enabled = False
        butPanel.Enabled = False
        NewWebPanel.Visible = True
        WebNoteBox.Text = ""
        WebAddbox.Text = ""
        WebAddbox.Focus()
    End Sub

    Private Sub WebOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebOpt.CheckedChanged
        Label3.Text = "Input Web Address:"
    End Sub

    Private Sub EmailOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailOpt.CheckedChanged
        Label3.Text = "Input Email Address:"
    End Sub

    Private Sub DelDocBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelDocBut.Click
        On Error Resume Next
        DocList.Focus()
        If DocList.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If DocList.SelectedIndices.Count <> 1 Then
            MsgBox("A Reccord was not selected.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Doclistnum = DocList.SelectedIndices(0)
        DocArayNum = Doclistnum + 1
        DocRecNum = Val(Docman0(DocArayNum).recnum0)

        ' Links get OK/Cancel because there is no file to remove. Documents get Yes (delete file
        ' and link), No (link only) or Cancel.
        If Mid(Docman0(DocArayNum).docname0, 1, 7) = "mailto:" Or Mid(Docman0(DocArayNum).docname0, 1, 7) = "http://" Then
            J = MsgBox("Do you wish to delete this Link?" & vbCr & Docman0(DocArayNum).docname0 & vbCr & vbCr & "OK to delete the link.", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel)
        Else
            J = MsgBox("Do you wish to delete this Document?" & vbCr & Docman0(DocArayNum).docname0 & vbCr & vbCr & "YES to delete Document and the link." & vbCr & vbCr & "NO to delete Link only.", MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel)
        End If
        ' 2 is Cancel and 6 is Yes. OK (1) and No (7) both remove only the record.
        If J = 2 Then Exit Sub
        If J = 6 Then Microsoft.VisualBasic.FileSystem.Kill(Trim(Docman0(DocArayNum).docname0))

        ' Blanking the index field is how a record is freed. Loading skips it, and Savenewdoc
        ' reuses its slot.
        Docman0(DocArayNum).index0 = Space(15)
        Docman0(DocArayNum).docname0 = Space(100)
        Docman0(DocArayNum).note0 = Space(50)

        Docrec0 = Docman0(DocArayNum)
        Call saveone(docfileName, DocFileEndi, DocRecNum, 16, DocLN)
        ' Reloads from disk so the cleared entry drops out of the list.
        docmanform_VisibleChanged(sender, e)
    End Sub

    Private Sub ShowDocBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowDocBut.Click, DocList.DoubleClick
        DocList.Focus()
        If DocList.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If DocList.SelectedIndices.Count <> 1 Then
            MsgBox("A Reccord was not selected ", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Doclistnum = DocList.SelectedIndices(0)
        DocArayNum = Doclistnum + 1
        DocRecNum = Val(Docman0(DocArayNum).recnum0)

        Dim currentdirectory As String
        If Trim(NetPath) = "" Then
            currentdirectory = CurDir() & "\"
        Else
            currentdirectory = NetPath
        End If
        ' LastIndexOf is 0-based and Mid is 1-based, so lastSlash+2 is the first character after
        ' the last backslash. With no backslash it is 1, giving the whole text.
        Dim lastSlash As Integer = Docman0(DocArayNum).docname0.LastIndexOf("\")

        ' Links are started as stored. Documents are looked up by file name in the current docman
        ' folder, so the folder part of the stored path is ignored.
        If LCase(Mid(Docman0(DocArayNum).docname0, lastSlash + 2, 4)) = "http" Or LCase(Mid(Docman0(DocArayNum).docname0, lastSlash + 2, 4)) = "mail" Then
            Rub = Mid(Docman0(DocArayNum).docname0, lastSlash + 2, Len(Docman0(DocArayNum).docname0) - (lastSlash + 1))
        Else
            Rub = currentdirectory & "docman\" & Mid(Docman0(DocArayNum).docname0, lastSlash + 2, Len(Docman0(DocArayNum).docname0) - (lastSlash + 1))
        End If
        On Error GoTo L0

        Dim myProcess As New System.Diagnostics.Process()

        myProcess.StartInfo.FileName = Trim(Rub)
        myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        myProcess.Start()

        myProcess.Dispose()

        Exit Sub
L0:
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)
    End Sub

    Private Sub DocList_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles DocList.ColumnClick
        DocList.Focus()

        If DocArrayEndi > 1 Then
            ' Moves the "*" marker from the old sort column to the clicked one.
            DocList.Columns(docsort).Text = Mid(DocList.Columns(docsort).Text, 2, Len(DocList.Columns(docsort).Text) - 1)
            docsort = e.Column
            DocList.Columns(docsort).Text = "*" & DocList.Columns(docsort).Text

            ' Records the focused entry's file record number so resetdoclist re-selects it after
            ' sorting.
            Doclistnum = If(DocList.FocusedItem Is Nothing, 0, DocList.FocusedItem.Index)
            DocArayNum = Doclistnum + 1
            DocRecNum = Val(Docman0(DocArayNum).recnum0)

            resetdoclist()
            DocList.Focus()
        End If
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("doc.htm")
    End Sub

    Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' Toggles between a tall and a normal size. A height of exactly 700 matches neither branch
        ' and changes nothing.
        If Me.Height < 700 Then
            Me.Top = Me.Top - 120
            Me.Height = 719
            Me.Width = 604
        ElseIf Me.Height > 700 Then
            Me.Top = Me.Top + 120
            Me.Height = 474
            Me.Width = 604
        Else
        End If
    End Sub

    Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ExitBut_Click(sender, e)
    End Sub

    Private Sub DocList_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DocList.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Only the first dropped file is used.
            Dim ffile As String() = e.Data.GetData(DataFormats.FileDrop)
            On Error Resume Next
            currentdirectory = CurDir() & "\"
            MkDir(NetPath & "docman")

            newfile = Trim(ffile(0))
            If newfile.Substring(newfile.LastIndexOf("\") + 1) = "" Then Exit Sub

            ' Same prefix stripping and target naming as adddocBut. On a name clash the drop is
            ' abandoned instead of reopening a dialog.
            If InStr(UCase(newfile), "\DOCMAN\") > 0 Then
                Rub = newfile.Substring(newfile.LastIndexOf("\") + 1)
                If InStr(Rub, "_") > 0 Then
                    I = InStr(Rub, "_")
                    Rub = Microsoft.VisualBasic.Right(Rub, Rub.Length - I)
                End If
            Else
                Rub = newfile.Substring(newfile.LastIndexOfAny("\/".ToCharArray) + 1)
            End If
            If newfile.Length <> 0 Then

                If NetPath = "" Then
                    Rub = currentdirectory & "docman\" & BCaseF(Trim(findindex) & "_" & Rub)
                Else
                    Rub = NetPath & "docman\" & BCaseF(Trim(findindex) & "_" & Rub)
                End If
                Dim fileinf As New System.IO.FileInfo(Rub)
                If fileinf.Exists Then
                    J = MsgBox("This File - " & Rub & vbCr & "Is already in the 'Docman' Folder" & vbCr & vbCr & "DO YOU WISH TO OVER WRIGHT", vbQuestion Or vbYesNo)
                    If J = 6 Then
                        Microsoft.VisualBasic.FileSystem.Kill(Rub)
                    Else
                        MsgBox("A file with the same Name is already saved to this folder" & vbCr & Rub & vbCr & "Rename file first by Right clicking on the file name, Then drag in file.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If

                topPanel.Enabled = False
                DocList.Enabled = False
                butPanel.Enabled = False
                newDocPanel.Visible = True
                fileLabel.Text = Rub
                NewNoteBox.Text = ""
                WebAddbox.Focus()

            Else
                Exit Sub
            End If
        End If

    End Sub

    Private Sub DocList_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DocList.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Shows a copy cursor only for file drops, which DragDrop requires.
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        PictureBox1.Visible = False
    End Sub

    Private Sub DocList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DocList.SelectedIndexChanged
        DocList_Click(sender, e)
    End Sub


    Private Sub WebAddbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles WebNoteBox.KeyDown, NewNoteBox.KeyDown, WebAddbox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If

    End Sub

    Private Sub DocList_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DocList.MouseLeave
        ' rf flags that the mouse left the list, so the next entry into the list repaints it once
        ' when the windowsXP0 setting is "1". Entering the button panel or the preview clears the
        ' flag.
        rf = 1
    End Sub

    Private Sub DocList_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DocList.MouseEnter
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            DocList.Refresh()
            rf = 0
        End If
        helpbox.Text = sender.tag
    End Sub

    Private Sub butPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPanel.MouseEnter
        rf = 0
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' Also keeps the list from repainting when the mouse moves from the preview back onto it.
        helpbox.Text = sender.tag
        rf = 0
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        On Error Resume Next
        If DocList.SelectedIndices.Count > 0 Then
            ' Fires 300 ms after DocList_Click restarts the timer, so quick selection changes load
            ' at most one preview.
            DocArayNum = DocList.FocusedItem.Index + 1

            Dim lastSlash As Integer
            Dim currentdirectory As String, t As String
            t = UCase(Trim(Docman0(DocArayNum).docname0))
            t = t.Substring(t.LastIndexOf(".") + 1)
            ' The leading comma keeps any match at position 2 or later. "PHOTO.JPG" gives "JPG",
            ' found at 6, so a preview is shown. An empty extension makes InStr return 1, which is
            ' not shown.
            If InStr(",GIF,JPG,JPEG,BMP,WMF,PNG,ICO", t) > 1 Then
                If Trim(NetPath) = "" Then
                    currentdirectory = CurDir() & "\"
                Else
                    currentdirectory = NetPath
                End If
                lastSlash = Docman0(DocArayNum).docname0.LastIndexOf("\")

                ' Image path is rebuilt from the current docman folder, as in ShowDocBut.
                Rub = currentdirectory & "docman\" & Mid(Docman0(DocArayNum).docname0, lastSlash + 2, Len(Docman0(DocArayNum).docname0) - (lastSlash + 1))

                PictureBox1.Load(Trim(Rub))
                PictureBox1.Visible = True
            Else
                PictureBox1.Visible = False
            End If
        End If
        ' Disabled after one tick so the timer acts once per click.
        Timer2.Enabled = False
    End Sub

    Private Sub ExitBut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitBut.Enter, texitbut.Enter, Tminbut.Enter, tmaxbut.Enter, helpBut.Enter, adddocBut.Enter, AddWebBut.Enter, DelDocBut.Enter, ShowDocBut.Enter, OkNewWebBut.Enter, ExitNewWebBut.Enter, EmailOpt.Enter, WebOpt.Enter, WebAddbox.Enter, NewNoteBox.Enter, docOKsave.Enter, ExitNewDocBut.Enter, WebNoteBox.Enter
        ' Shows each control's Tag as help text when it gets focus.
        helpbox.Text = sender.tag
    End Sub

    Private Sub ExitBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitBut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, tmaxbut.MouseEnter, helpBut.MouseEnter, adddocBut.MouseEnter, AddWebBut.MouseEnter, DelDocBut.MouseEnter, ShowDocBut.MouseEnter, OkNewWebBut.MouseEnter, ExitNewWebBut.MouseEnter, EmailOpt.MouseEnter, WebOpt.MouseEnter, WebAddbox.MouseEnter, NewNoteBox.MouseEnter, docOKsave.MouseEnter, ExitNewDocBut.MouseEnter, WebNoteBox.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub docmanform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            ' Escape is ignored while an add panel is open, so the form is not hidden in the
            ' middle of an entry.
            If newDocPanel.Visible Then
                e.SuppressKeyPress = True
                Exit Sub
            End If

            If NewWebPanel.Visible Then
                e.SuppressKeyPress = True
                Exit Sub

            End If

            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        Else
        End If

    End Sub

End Class
