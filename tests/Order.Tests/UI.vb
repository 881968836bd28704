Imports System.IO
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one long-lived UI thread, as the program itself would, and
''' answers its modal windows (MsgBox, InputBox, ShowDialog) so a run never blocks.
''' </summary>
Friend Module UI
    Private uiThread As Thread
    Private host As Control
    Private WithEvents answerTimer As System.Windows.Forms.Timer
    ''' <summary>Decides the answer to a modal window; Nothing leaves it open. Default: OK.</summary>
    Public Answer As Func(Of Form, DialogResult?)
    ''' <summary>Titles and texts of the modal windows answered, oldest first.</summary>
    Public Seen As New List(Of String)

    Private Sub Start()
        If uiThread IsNot Nothing Then Exit Sub
        Dim ready As New ManualResetEvent(False)
        uiThread = New Thread(Sub() UILoop(ready))
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.IsBackground = True
        uiThread.Start()
        ready.WaitOne()
    End Sub

    Private Sub UILoop(ByVal ready As ManualResetEvent)
        host = New Control
        host.CreateControl()
        Dim h = host.Handle
        answerTimer = New System.Windows.Forms.Timer With {.Interval = 50}
        answerTimer.Start()
        ready.Set()
        Application.Run()
    End Sub

    ''' <summary>The program's default form instances (My.Forms) of the UI thread: they are per thread.</summary>
    Public ReadOnly Property Forms As Order.My.MyProject.MyForms
        Get
            Return Run(Function() Order.My.MyProject.Forms)
        End Get
    End Property

    ''' <summary>Runs code on the UI thread and waits for it; its exception comes back here.</summary>
    Public Sub Run(ByVal code As Action)
        Start()
        Dim failure As Exception = Nothing
        host.Invoke(Sub()
                        Try
                            code()
                        Catch ex As Exception
                            failure = ex
                        End Try
                    End Sub)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Public Function Run(Of T)(ByVal code As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = code())
        Return result
    End Function

    ''' <summary>Lets the UI thread work (paint, timers, answers) for a while.</summary>
    Public Sub Pump(Optional ByVal ms As Integer = 300)
        Start()
        Thread.Sleep(ms)
        Run(Sub() Application.DoEvents())
    End Sub

    Private Function TextOf(ByVal f As Form) As String
        Dim fld = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If fld Is Nothing Then Return f.Text
        Return f.Text & ": " & CStr(fld.GetValue(f))
    End Function

    Private Sub answerTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles answerTimer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Visible AndAlso f.Modal AndAlso f.Tag IsNot "answered" Then
                Dim r As DialogResult? = DialogResult.OK
                If Answer IsNot Nothing Then r = Answer(f)
                If r.HasValue Then
                    Seen.Add(TextOf(f))
                    f.DialogResult = r.Value
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' A fresh data folder as the working folder, behind the licence check with the suite's
    ''' trial state written by the program's own PUP, and the program's state of a new start.
    ''' </summary>
    Public Function NewDataFolder() As String
        Run(Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    f.Dispose()
                Next
                ' Hidden default instances too: setting one to Nothing disposes it.
                Dim all = Order.My.MyProject.Forms
                For Each prop In all.GetType().GetProperties().Where(Function(x) GetType(Form).IsAssignableFrom(x.PropertyType))
                    prop.SetValue(all, Nothing)
                Next
            End Sub)
        Dim dir = Path.Combine(Path.GetTempPath(), "ord.test-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(dir)
        For Each wav In {"posnot.wav", "poscans.wav", "posmbox.wav"}
            Dim src = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, wav)
            If File.Exists(src) Then File.Copy(src, Path.Combine(dir, wav))
        Next
        Run(Sub()
                ChDir(dir)
                Order.Printing.PUP("Tri", "30", 1)
                ordModule.tagCompany = 0
                ordModule.loadtest = 0
                ordModule.IvArayEndi = 0
                ordModule.printToT = 0
            End Sub)
        Answer = Nothing
        Seen.Clear()
        Return dir
    End Function

    ''' <summary>Starts the program as its start does: the main window ordform, shown.</summary>
    Public Sub StartProgram()
        Run(Sub() Forms.ordform.Show())
        Pump(500)
    End Sub

    ''' <summary>Clicks a control (button, picture, label) on the UI thread, as the mouse would.</summary>
    Public Sub Click(ByVal c As Control)
        Run(Sub() c.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty}))
    End Sub

    ''' <summary>The text of a page the PDF printer wrote since a time, found by a text it holds; waits up to 30 s.</summary>
    Public Function PrintedText(ByVal since As DateTime, ByVal marker As String) As String
        Dim dir = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        For t = 1 To 60
            If Directory.Exists(dir) Then
                For Each f In New DirectoryInfo(dir).GetFiles("*.pdf").Where(Function(x) x.LastWriteTime >= since)
                    Dim p = Process.Start(New ProcessStartInfo("pdftotext", """" & f.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Dim s = p.StandardOutput.ReadToEnd()
                    p.WaitForExit()
                    If s.Contains(marker) Then Return s
                Next
            End If
            Thread.Sleep(500)
        Next
        Return ""
    End Function
End Module
