Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Each test starts its own Sink on a free loopback port and builds a data folder and supplier with
''' Setup. It then drives the program's email buttons while Answer scripts every window the program
''' shows.
''' </summary>
Public Class EmailTests

    ''' <summary>A small SMTP server on 127.0.0.1 and a free port: keeps each mail it is given, or
    ''' answers MAIL with the refusal given.</summary>
    Private Class Sink
        ''' <summary>
        ''' The listener binds to port 0, so the system picks a free port; the constructor reads the
        ''' real one back so tests can put it in the SMTP setting.
        ''' </summary>
        Public ReadOnly Port As Integer
        ''' <summary>
        ''' Holds one entry per DATA block, made of the lines before the lone "." with CRLF line
        ''' ends. Said holds every command line plus the two lines sent after the AUTH LOGIN
        ''' challenges.
        ''' </summary>
        Public ReadOnly Mails As New List(Of String)
        Public ReadOnly Said As New List(Of String)
        Private ReadOnly listener As New TcpListener(IPAddress.Loopback, 0)

        Public Sub New(Optional ByVal refusal As String = Nothing)
            listener.Start()
            Port = CType(listener.LocalEndpoint, IPEndPoint).Port
            ' Serve runs on a background thread, so it cannot keep the test process alive. The
            ' constructor returns as soon as the listener is bound, before any client connects.
            Dim t As New Thread(Sub() Serve(refusal)) With {.IsBackground = True}
            t.Start()
        End Sub

        ''' <summary>
        ''' Serves one connection at a time, in an endless loop. Any exception, such as a client
        ''' dropping mid-session, ends the thread through the empty Catch.
        ''' </summary>
        Private Sub Serve(ByVal refusal As String)
            Try
                Do
                    ' AutoFlush sends each reply at once, which the lock-step SMTP exchange needs.
                    ' NewLine is CRLF because SMTP lines end in CRLF.
                    Using c = listener.AcceptTcpClient(), s = c.GetStream(), r As New StreamReader(s), w As New StreamWriter(s) With {.AutoFlush = True, .NewLine = vbCrLf}
                        w.WriteLine("220 sink")
                        Dim line = r.ReadLine()
                        ' QUIT or a closed stream (ReadLine gives Nothing) ends the session. QUIT
                        ' is never added to Said, and the 221 reply is written in both cases.
                        While line IsNot Nothing AndAlso Not line.StartsWith("QUIT")
                            Said.Add(line)
                            If line.StartsWith("EHLO") Then
                                ' The two-line EHLO reply offers AUTH LOGIN, so the client goes on
                                ' to log in; the hyphen marks the first line as not the last.
                                w.WriteLine("250-sink") : w.WriteLine("250 AUTH LOGIN")
                            ElseIf line = "AUTH LOGIN" Then
                                ' The line read after each 334 challenge is the client's encoded
                                ' username, then its password. Keeping them in Said lets a test
                                ' check the login that was sent.
                                w.WriteLine("334 VXNlcm5hbWU6") : Said.Add(r.ReadLine())
                                w.WriteLine("334 UGFzc3dvcmQ6") : Said.Add(r.ReadLine())
                                w.WriteLine("235 ok")
                            ElseIf line.StartsWith("MAIL") AndAlso refusal IsNot Nothing Then
                                w.WriteLine(refusal)
                            ElseIf line = "DATA" Then
                                w.WriteLine("354 go")
                                Dim mail As New Text.StringBuilder
                                Dim l = r.ReadLine()
                                ' Collects lines until the terminating "." line; each collected
                                ' line gets a CRLF from AppendLine.
                                While l <> "."
                                    mail.AppendLine(l) : l = r.ReadLine()
                                End While
                                Mails.Add(mail.ToString())
                                w.WriteLine("250 kept")
                            Else
                                w.WriteLine("250 ok")
                            End If
                            line = r.ReadLine()
                        End While
                        w.WriteLine("221 bye")
                    End Using
                Loop
            Catch
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' A new data folder with a letterhead picture, the program started, the mail settings of
    ''' pinSetup1.fil written by the program's saveone, and a supplier added on custForm and
    ''' selected in its list.
    ''' </summary>
    Private Function Setup(ByVal smtp As String, Optional ByVal outlook As String = "0") As String
        ' The letterhead picture has to be in the data folder, because the first test asserts that
        ' the mail carries it under Content-ID lheadpic.jpg.
        Dim dir = NewDataFolder()
        Using pic As New Bitmap(20, 10)
            pic.Save(Path.Combine(dir, "lheadpic.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        StartProgram()
        Run(Sub()
                pinSetup0.EmailSMTP0 = smtp : pinSetup0.useOutlook0 = outlook
                pinSetup0.EmailAdd0 = "shop@example.test" : pinSetup0.smtpUser0 = "shopuser" : pinSetup0.smtpPassword0 = "pw"
                ' The settings are written with saveone to this computer's pinSetup file, the same
                ' way the program stores them.
                saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
            End Sub)
        ' ordform's add button opens the supplier list. Answer then fills custInputForm when
        ' custForm's add button shows it, and gives OK to any other window.
        Click(Run(Function() Forms.ordform.addbut))
        Answer = Function(f)
                     If f IsNot Forms.custInputForm Then Return DialogResult.OK
                     Forms.custInputForm.namebox.Text = "Acme Tools"
                     Forms.custInputForm.EmailBox.Text = "buyer@acme.test"
                     Forms.custInputForm.okbut.PerformClick()
                     Return Nothing
                 End Function
        Click(Run(Function() Forms.custForm.addbut))
        Run(Sub()
                ' Item 0 is selected and focused, as a click would leave it, so custForm's
                ' Emailbut acts on the supplier just added.
                Dim item = Forms.custForm.custlist.Items(0)
                item.Selected = True : item.Focused = True
            End Sub)
        Return dir
    End Function

    ''' <summary>Answers the compose window as a user: types text (when given) and presses Send,
    ''' the given number of times, then Cancel. Every other window gets OK.</summary>
    Private Function Compose(ByVal text As String, Optional ByVal sends As Integer = 1) As Func(Of Form, DialogResult?)
        ' The closure captures shown, so it counts EmailForm showings across calls. With sends =
        ' 1, the first showing sends and the second is cancelled; with sends = 0, the first
        ' showing is cancelled.
        Dim shown = 0
        Return Function(f)
                   If f IsNot Forms.EmailForm Then Return DialogResult.OK
                   shown += 1
                   If shown > sends Then Return DialogResult.Cancel
                   ' With text Nothing, whatever the program put in MessageTxt is sent as it is.
                   If text IsNot Nothing Then Forms.EmailForm.MessageTxt.Text = text
                   Forms.EmailForm.sendBut.PerformClick()
                   Return Nothing
               End Function
    End Function

    ''' <summary>An order of the added supplier with one line, saved and loaded by the program's
    ''' routines, as the order screen has it.</summary>
    Private Sub LoadAnOrder()
        Run(Sub()
                cleanInvTop(IvTopRec0)
                IvTopRec0.Actnum0 = "2" : IvTopRec0.name0 = "Acme Tools" : IvTopRec0.Stat0 = "N" : IvTopRec0.PageLen0 = "1"
                cleanInvline(ivlist0(1))
                ivlist0(1).Qty0 = "3" : ivlist0(1).partname0 = "Blue widget" : ivlist0(1).cost0 = "10.00"
                ' FindEmptyOrder sets InvNumber to a free record of book A. saveOrder and then
                ' loadOrder round-trip the order through the files, so the globals hold what the
                ' file holds.
                FindEmptyOrder("AOrdTop.iv4", 0, InvNumber, IvTopLn)
                saveOrder("A", InvNumber)
                loadOrder("A", InvNumber)
                doctype = 0
            End Sub)
    End Sub

    <Fact>
    Public Sub EmailingASupplierSendsTheTypedMailWithTheLetterheadToTheSMTPServer()
        Dim sink As New Sink
        Setup("127.0.0.1:" & sink.Port)
        Answer = Compose("Please send the catalogue.")
        Click(Run(Function() Forms.custForm.Emailbut))
        ' Assert.Single also checks that exactly one DATA block reached the sink.
        Dim mail = Assert.Single(sink.Mails)
        Assert.Contains("From: shop@example.test", mail)
        Assert.Contains("To: buyer@acme.test", mail)
        Assert.Contains("Please send the catalogue.", mail)
        ' The comparison ignores case, so any casing of the header name passes.
        Assert.Contains("Content-ID: <lheadpic.jpg>", mail, StringComparison.OrdinalIgnoreCase)
        ' The username arrives base64-encoded after the first AUTH LOGIN challenge, so the test
        ' encodes "shopuser" the same way and looks for it in Said.
        Assert.Contains(Convert.ToBase64String(Text.Encoding.ASCII.GetBytes("shopuser")), sink.Said)
    End Sub

    <Fact>
    Public Sub EachLineOfTheMessageIsALineOfTheHTMLMail()
        Dim sink As New Sink
        Setup("127.0.0.1:" & sink.Port)
        ' Both the CRLF and the bare LF are expected to become one <BR>, so the three typed lines
        ' come out joined by two <BR>.
        Answer = Compose("Dear Sir," & vbCrLf & "Please send" & vbLf & "the catalogue.")
        Click(Run(Function() Forms.custForm.Emailbut))
        Assert.Contains("Dear Sir,<BR>Please send<BR>the catalogue.", Assert.Single(sink.Mails))
    End Sub

    <Fact>
    Public Sub CancellingTheComposeWindowSendsNothing()
        Dim sink As New Sink
        Setup("127.0.0.1:" & sink.Port)
        ' sends = 0 cancels the compose window the first time it shows.
        Answer = Compose(Nothing, 0)
        Click(Run(Function() Forms.custForm.Emailbut))
        Pump()
        ' An empty Said means no command reached the sink, not even EHLO, so the program never
        ' connected.
        Assert.Empty(sink.Said)
        Assert.False(Run(Function() Forms.custForm.notePanel.Visible))
    End Sub

    <Theory>
    <InlineData("550 relay denied", "please check the SMTP Server's answer")>
    <InlineData(Nothing, "please check the SMTP Server 127.0.0.1")>
    Public Sub AFailedSendGivesTheCallersMessageAndReopensTheComposeWindow(ByVal refusal As String, ByVal message As String)
        ' With a refusal, the sink answers MAIL with it. With Nothing, a sink is still made, but
        ' the program is pointed at another port.
        Dim sink As New Sink(refusal)
        Dim port = sink.Port
        If refusal Is Nothing Then
            ' A second listener is bound to port 0 and stopped at once, which gives a port that
            ' was just free and now has no listener, so the connection fails.
            Dim closed As New TcpListener(IPAddress.Loopback, 0)
            closed.Start() : port = CType(closed.LocalEndpoint, IPEndPoint).Port : closed.Stop()
        End If
        Setup("127.0.0.1:" & port)
        ' After the failure the compose window shows again; the second showing is cancelled, so
        ' the click returns.
        Answer = Compose("Hello", 1)
        Click(Run(Function() Forms.custForm.Emailbut))
        ' The error text has a fixed prefix followed by a tail that depends on the case, as given
        ' in the two InlineData rows.
        Assert.Contains(Seen, Function(s) s.StartsWith("EMAIL ERROR: ERROR in sending mail " & message))
        Assert.Empty(sink.Mails)
        ' The typed "Hello" is still in MessageTxt after the failure.
        Assert.Equal("Hello", Run(Function() Forms.EmailForm.MessageTxt.Text))
    End Sub

    <Fact>
    Public Sub TheOutlookPathLeavesTheMailInTheOutbox()
        ' An empty SMTP server with outlook "1" makes the program write an .eml file into the data
        ' folder's outbox; no sink is used.
        Dim dir = Setup("", "1")
        Click(Run(Function() Forms.custForm.Emailbut))
        ' Assert.Single requires exactly one .eml file in the outbox.
        Dim mail = File.ReadAllText(Assert.Single(Directory.GetFiles(Path.Combine(dir, "outbox"), "*.eml")))
        Assert.Contains("To: buyer@acme.test", mail)
        Assert.Contains("Subject: Mail From", mail)
        Assert.Contains("lheadpic.jpg", mail)
    End Sub

    <Fact>
    Public Sub EmailingAnOrderAsHTMLPutsItsLinesInTheBody()
        Dim sink As New Sink
        Setup("127.0.0.1:" & sink.Port)
        LoadAnOrder()
        Answer = Compose(Nothing)
        Run(Sub()
                ' emailRemit is called directly with emailType set to 1, with no button pressed on
                ' listForm.
                emailType = 1
                Forms.listForm.emailRemit()
            End Sub)
        Dim mail = Assert.Single(sink.Mails)
        Assert.Contains("Subject: Order From", mail)
        Assert.Contains("Blue widget", mail)
    End Sub

    ''' <summary>An order loaded and emailed through the order screen's Email button, PDF or HTML
    ''' picked on its panel, then Send; the mail kept.</summary>
    Private Function EmailFromTheOrderScreen(ByVal pdf As Boolean) As String
        Dim sink As New Sink
        Setup("127.0.0.1:" & sink.Port)
        LoadAnOrder()
        ' ordTopForm is shown first so that its emailBut can be clicked.
        Run(Sub() Forms.ordTopForm.Show())
        Dim send = Compose(Nothing)
        ' utilform gets the PDF or HTML button press; every other window goes to the Compose
        ' answer, so EmailForm sends once and is cancelled if it shows again.
        Answer = Function(f)
                     If f IsNot Forms.utilform Then Return send(f)
                     If pdf Then Forms.utilform.EmPdfBut.PerformClick() Else Forms.utilform.EmHtmlBut.PerformClick()
                     Return Nothing
                 End Function
        Click(Run(Function() Forms.ordTopForm.emailBut))
        Return Assert.Single(sink.Mails)
    End Function

    <Fact>
    Public Sub EmailingAnOrderAsPDFFromTheOrderScreenAttachesTheExportedPDF()
        Dim mail = EmailFromTheOrderScreen(True)
        ' After the send, the loaded order's sentEmail0 is "1".
        Assert.Equal("1", Run(Function() IvTopRec0.sentEmail0))
        ' The attachment is named from the order's book and number: OrderA1 for order 1 of book A
        ' in a fresh folder.
        Assert.Contains("application/pdf; name=OrderA1.PDF", mail)
        ' "%PDF-" is 5 bytes and encodes to 7 characters plus one "=". Trimming the pad lets the
        ' rest match the start of the longer encoded file. The 7th character also holds the top
        ' two bits of the byte after "-", which are zero for a digit.
        Assert.Contains(Convert.ToBase64String(Text.Encoding.ASCII.GetBytes("%PDF-")).TrimEnd("="c), mail)
    End Sub

    <Fact>
    Public Sub AnOrderEmailedFromTheOrderScreenShowsItsPricesAndTotal()
        Dim mail = EmailFromTheOrderScreen(False)
        ' 3 at 10.00, no tax
        Assert.Contains("10.00", mail)
        ' 30.00 is the line total for 3 at 10.00.
        Assert.Contains("30.00", mail)
    End Sub

End Class
