Option Strict Off
Option Explicit On

Imports System.Drawing.Drawing2D


''' <summary>
''' Draws text, rectangles, lines and pictures onto a page's Graphics object, keeps a trial/unlock
''' record tied to the current drive's volume label, and picks and checks printers. All drawing
''' routines read shared module state: the font, colour and pen-width fields and the alinex/aliney
''' offsets added to every coordinate. Callers pass the print-page arguments as Object, so Graphics
''' and MeasureString are resolved at run time. Measuring falls back to a temporary Control's screen
''' Graphics when the argument is not a PrintPageEventArgs. PrinterSetup should run before printing
''' so the document's orientation, paper size and copy count are settled first.
''' </summary>
Module Printing

    '//////////////////////////////////GRAPHICS USAGE/////////////////////////////////
    'Passing the PrintPageEventArgs to a Sub or Function
    'When a Sub is used to print something most of the time we just pass the PrintPageEventArgs
    'The functions to invoke are Late Bound
    '//////////////////////////////////////////////////////////////////////////////////

    Public alinex, aliney As Integer       'Used to adjust the top left corner of objects on a page
    'Text Properties
    Public PFontName As String = "Arial"
    ''' <summary>
    ''' Read at every draw or measure. PrintText replaces 0 with 8 permanently, and centrePrint
    ''' changes it only for one call and then restores it.
    ''' </summary>
    Public PFontSize As Integer = 10
    Public PFontBold As Boolean = False
    Public PFontItalic As Boolean = False
    Public PFontUnderline As Boolean = False
    ''' <summary>
    ''' Used as the text brush colour, the rectangle outline and hatch foreground, and the colour of
    ''' every line.
    ''' </summary>
    Public PForeColor As Color = Color.Black
    'Other objects  properties
    Public PDrawWidth As Single = 0.5       'Width of line DrawWidth
    Public PFillColor As System.Drawing.Color = System.Drawing.Color.Black  'Default Line and fill color

#Region "//// Create default Printer ////////////////////////////////////////"
    ' Makes printerName the default printer
    ' NB Applications started prior to calling SetDefaultPrinter will still use
    ' previous default (eg MS Word.)
    Public Declare Function SetDefaultPrinter Lib "winspool.drv" _
            Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean

#End Region

#Region "//// Print text ////////////////////////////////////////"
    ''' <summary>
    ''' A record of three 10-character fixed strings. PUP fills the single shared instance pupfile0
    ''' and hands it to saveNoPath/loadNoPath.
    ''' </summary>
    Structure pupy
        <VBFixedString(10)> Public nam0 As String
        <VBFixedString(10)> Public stat0 As String
        <VBFixedString(10)> Public number0 As String
    End Structure
    Public pupfile0 As pupy


    ''' <summary>
    ''' Holds whatever object it is given, so every call through its Graphics property is late
    ''' bound.
    ''' </summary>
    Class PrintGraphicsWrapper

        Private Obj As Object           'PrintArgs.Graphics

        Public Sub New(ByVal Graphics As Object)
            Obj = Graphics
        End Sub

        Public ReadOnly Property Graphics() As Object
            Get
                Return Obj
            End Get
        End Property

    End Class


    ''' <summary>
    ''' When leftalign is False, x is the right edge and the measured width is subtracted. For
    ''' example, x=500, alinex=10 and a width of 80 start the text at 430. Any error shows the font
    ''' message, and Resume Next then carries on with the statement after the one that failed.
    ''' </summary>
    Sub PrintText(ByRef PrintArgs As Object, ByRef rub As String, ByVal x As Integer, ByVal y As Integer, Optional ByVal leftalign As Boolean = True)
        On Error GoTo RubFont
        Dim style As System.Drawing.FontStyle
        If PFontBold = True Then style = style Or Drawing.FontStyle.Bold
        If PFontItalic = True Then style = style Or Drawing.FontStyle.Italic
        If PFontUnderline = True Then style = style Or Drawing.FontStyle.Underline
        ' A zero size would make the Font constructor fail, so 8 is stored back into the shared
        ' field and stays for later calls.
        If PFontSize = 0 Then PFontSize = 8
        Dim Fnt As System.Drawing.Font = New System.Drawing.Font(PFontName, PFontSize, style)
        Dim Brush As Brush = New SolidBrush(PForeColor)
        If leftalign = True Then
            With New PrintGraphicsWrapper(PrintArgs.Graphics)
                .Graphics.DrawString(rub, Fnt, Brush, x + alinex, y + aliney)
            End With
        Else
            If TypeOf PrintArgs Is System.Drawing.Printing.PrintPageEventArgs Then
                With New PrintGraphicsWrapper(PrintArgs.Graphics)
                    .Graphics.DrawString(rub, Fnt, Brush, (x + alinex) - PrintArgs.Graphics.MeasureString(rub, Fnt).Width, y + aliney)
                End With
            Else '//outside of class PrintPageEventArgs 
                ' A non-page argument has no usable MeasureString here, so a throwaway Control
                ' supplies a screen Graphics just for the measurement.
                Dim obj As New Control
                Dim g As System.Drawing.Graphics = obj.CreateGraphics
                With New PrintGraphicsWrapper(PrintArgs.Graphics)
                    .Graphics.DrawString(rub, Fnt, Brush, (x + alinex) - g.MeasureString(rub, Fnt).Width, y + aliney)
                End With
                g.Dispose()
                obj.Dispose()

            End If
        End If
        ' Runs on the normal path and, through Resume Next, after most errors, releasing the GDI
        ' font and brush.
        If Fnt IsNot Nothing Then Fnt.Dispose()
        If Brush IsNot Nothing Then Brush.Dispose()
        Exit Sub
RubFont:
        MsgBox("An error printing text happened, It may be a font is missing - " & PFontName)
        Resume Next
    End Sub

#End Region
#Region "//// Print Rectangle ////////////////////////////////////////"
    ''' <summary>
    ''' FillStyle 1 is solid, 2 to 7 are hatches in PForeColor on white, and any other value fills
    ''' white, which covers whatever was already drawn. A positive ShadowOffset first paints a
    ''' silver copy shifted right and down.
    ''' </summary>
    Sub PrintRectangle(ByRef PrintArgs As Object, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer _
                      , ByVal height As Integer, Optional ByVal FillStyle As Integer = 0, Optional ByVal ShadowOffset As Integer = 0)
        Dim j0 As Drawing.Brush
        Dim P0 As Drawing.Pen

        ' The shadow is drawn before the main fill, so only the offset strip stays visible.
        If ShadowOffset > 0 Then
            j0 = New System.Drawing.SolidBrush(System.Drawing.Color.Silver)
            PrintArgs.Graphics.FillRectangle(j0, x + ShadowOffset + alinex, y + ShadowOffset + aliney, width, height)
            j0.Dispose()
        End If

        Select Case FillStyle
            Case 1
                j0 = New System.Drawing.SolidBrush(PForeColor)
            Case 2
                j0 = New System.Drawing.Drawing2D.HatchBrush(HatchStyle.Horizontal, PForeColor, Color.White)
            Case 3
                j0 = New System.Drawing.Drawing2D.HatchBrush(HatchStyle.Vertical, PForeColor, Color.White)
            Case 4
                j0 = New System.Drawing.Drawing2D.HatchBrush(HatchStyle.DashedUpwardDiagonal, PForeColor, Color.White)
            Case 5
                j0 = New System.Drawing.Drawing2D.HatchBrush(HatchStyle.DashedDownwardDiagonal, PForeColor, Color.White)
            Case 6
                j0 = New System.Drawing.Drawing2D.HatchBrush(HatchStyle.Cross, PForeColor, Color.White)
            Case 7
                j0 = New System.Drawing.Drawing2D.HatchBrush(HatchStyle.DiagonalCross, PForeColor, Color.White)
            Case Else
                j0 = New System.Drawing.SolidBrush(System.Drawing.Color.White)
        End Select

        PrintArgs.Graphics.FillRectangle(j0, x + alinex, y + aliney, width, height)

        P0 = New Pen(PForeColor, PDrawWidth)
        ' The outline is drawn after the fill so the fill cannot hide the border.
        PrintArgs.Graphics.DrawRectangle(P0, x + alinex, y + aliney, width, height)
        j0.Dispose()
        P0.Dispose()
    End Sub
#End Region
#Region "//// Print Line ////////////////////////////////////////"
    Sub PrintdotLine(ByRef PrintArgs As Object, ByVal x As Integer, ByVal y As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        Dim P0 As Drawing.Pen
        P0 = New Pen(PForeColor, PDrawWidth)
        ' GDI+ scales dash lengths by the pen width: 10 units on and 5 off, times PDrawWidth.
        P0.DashPattern = New Single() {10, 5}
        P0.DashStyle = DashStyle.Custom
        PrintArgs.Graphics.DrawLine(P0, x + alinex, y + aliney, x2 + alinex, y2 + aliney)
        P0.Dispose()
    End Sub

    Sub PrintLine(ByRef PrintArgs As Object, ByVal x As Integer, ByVal y As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        Dim P0 As Drawing.Pen
        P0 = New Pen(PForeColor, PDrawWidth)
        PrintArgs.Graphics.DrawLine(P0, x + alinex, y + aliney, x2 + alinex, y2 + aliney)
        P0.Dispose()
    End Sub

#End Region
#Region "//// Text Width, Height etc ////////////////////////////////////////"
    ''' <summary>
    ''' Only bold and italic go into the style, unlike PrintText, which also adds underline. The
    ''' width comes from the page Graphics when available, otherwise from a temporary screen
    ''' Graphics.
    ''' </summary>
    Function TextWidth(ByRef PrintArgs As Object, ByRef rub As String) As Single 'If font is missing no garantee for numbers
        Dim style As System.Drawing.FontStyle
        If PFontBold = True Then style = Drawing.FontStyle.Bold
        If PFontItalic = True Then style = Drawing.FontStyle.Italic Or style
        Using Fnt As System.Drawing.Font = New System.Drawing.Font(PFontName, PFontSize, style)
            If TypeOf PrintArgs Is System.Drawing.Printing.PrintPageEventArgs Then
                Return PrintArgs.Graphics.MeasureString(rub, Fnt).Width
            Else
                Using obj As New Control, g As System.Drawing.Graphics = obj.CreateGraphics
                    Return g.MeasureString(rub, Fnt).Width
                End Using
            End If
        End Using

    End Function
    ''' <summary>
    ''' Word-wraps rub into at most lines rows of width ln, starting at L and Top. Each row is drawn
    ''' with PrintText and Top moves down by H, so through ByRef the caller receives the next free
    ''' position. A non-zero restart sets the left edge for the second and later rows. It always
    ''' returns an empty string.
    ''' </summary>
    Public Function TextLongprint(ByRef PrintArgs As Object, ByVal rub As String, ByVal ln As Integer, ByVal L As Integer, ByRef Top As Integer, ByVal lines As Integer, ByVal H As Integer, Optional ByVal restart As Integer = 0) As String
        Dim r0, rub2 As String
        Dim oldend, S, e, n, z As Integer
        ' Blank text draws nothing but still uses one row of height.
        If Trim(rub) = "" Then
            Top = Top + H
            Return ""
        End If
        n = 0
        S = 1
        oldend = 0
        ' The trailing space means the last word ends at a space and can be chosen as a break.
        rub = Trim(rub) + " "
        While Not (n = lines Or S >= Len(rub))
            r0 = "" 'if line got shrink let us kill r0
            oldend = S
            e = Len(rub)
            For z = S To e
                ' Characters are added while the row is narrower than ln-5. With 10 units per
                ' character and ln=60, five characters (50) still pass, a sixth is added (60), and
                ' the next one goes to the Else branch.
                If TextWidth(PrintArgs, r0) < ln - 5 Then
                    r0 = r0 + Mid(rub, z, 1)
                    If Mid(rub, z, 1) = " " Then
                        oldend = z
                    End If
                    ' A carriage return forces a break. oldend moves past it so the next row
                    ' starts after the CR/LF pair.
                    If Mid(rub, z, 1) = Chr(13) Then
                        z = z + 1
                        oldend = z
                        Exit For
                    End If
                Else
                    'added in to fix pushout of a word End of line
                    If Mid(rub, z, 1) = " " Or Mid(rub, z, 1) = Chr(13) Then
                        oldend = z
                    End If
                    ' Looks one and two characters ahead so a space, CR or LF just past the limit
                    ' becomes the break. This keeps the word ending there from moving to the next
                    ' row.
                    If Mid(rub, z + 1, 1) = " " Or Mid(rub, z + 1, 1) = Chr(13) Or Mid(rub, z + 1, 1) = Chr(10) Then
                        oldend = z + 1
                    End If
                    If Mid(rub, z + 2, 1) = Chr(10) Then
                        oldend = z + 2
                    End If
                    Exit For
                End If
            Next z
            ' No break point was found, so the word is cut at z. A hyphen is added unless the cut
            ' falls on a space or LF, at the end of the text, or on the last allowed row.
            If oldend = S Then
                oldend = z
                If Mid(rub, z, 1) = " " Or Mid(rub, z, 1) = Chr(10) Or z = Len(rub) Or n + 1 = lines Then
                    PrintText(PrintArgs, Mid(rub, S, oldend - S), L, Top)
                Else
                    PrintText(PrintArgs, Mid(rub, S, oldend - S) & "-", L, Top)
                End If
            Else
                PrintText(PrintArgs, Mid(rub, S, oldend - S), L, Top)
            End If
            n = n + 1
            ' Starts the next row after the break character so it does not begin with a space.
            S = oldend + 1
            If n <= lines Then Top = Top + H
            If restart > 0 Then L = restart
        End While
        Return ""
    End Function

    ''' <summary>
    ''' Measures with the plain style, ignoring the bold, italic and underline flags.
    ''' </summary>
    Function TextHeight(ByRef PrintArgs As Object, ByRef rub As String) As Single
        Using Fnt As System.Drawing.Font = New System.Drawing.Font(PFontName, PFontSize)
            If TypeOf PrintArgs Is System.Drawing.Printing.PrintPageEventArgs Then
                Return PrintArgs.Graphics.MeasureString(rub, Fnt).Height
            Else
                Using obj As New Control, g As System.Drawing.Graphics = obj.CreateGraphics
                    Return g.MeasureString(rub, Fnt).Height
                End Using
            End If
        End Using
    End Function
    ''' <summary>
    ''' Centres text between Lstart and Lend. For example, Lstart=100, Lend=300 and a width of 80
    ''' give 100+(200-80)/2=160. Text wider than the span starts at Lstart+1 and, when redusesize is
    ''' given, is printed at that font size. PFontSize is restored afterwards.
    ''' </summary>
    Sub centrePrint(ByRef e As Object, ByVal text As String, ByVal Lstart As Integer, ByVal Tdown As Integer, ByVal Lend As Integer, Optional ByVal redusesize As Integer = 0)
        Dim fonts As Integer
        Dim te0 As Integer
        Dim te1 As Integer
        Dim txtw As Integer

        fonts = PFontSize
        te1 = Lend - Lstart
        ' The width is measured at the original size, before any reduction, and rounded into an
        ' Integer.
        te0 = TextWidth(e, text)
        If te0 > te1 Then
            te0 = te1 - 2
            If redusesize > 0 Then PFontSize = redusesize
        End If
        txtw = Lstart + CInt((te1 - te0) / 2)
        PrintText(e, text, txtw, Tdown)
        PFontSize = fonts
    End Sub
#End Region
#Region "//// Pictures ////////////////////////////////////////"
    ''' <summary>
    ''' Stretches the image to pWidth by pHeight. A PictureBox with no image draws nothing.
    ''' </summary>
    Sub PrintPicture(ByRef PrintArgs As Object, ByRef picSource As PictureBox, ByVal pLeft As Integer, ByVal pTop As Integer, ByVal pWidth As Integer, ByVal pHeight As Integer)
        If picSource.Image IsNot Nothing Then
            PrintArgs.Graphics.DrawImage(picSource.Image, pLeft + alinex, pTop + aliney, pWidth, pHeight)
        End If
    End Sub
    ''' <summary>
    ''' Only warns when no printers are installed or the default paper is not A4. No setting is
    ''' changed.
    ''' </summary>
    Sub LoadPrinter()
        Dim prnt As System.Drawing.Printing.PrinterSettings
        If Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("There are no Printers installed. The Program may not work properly without a Printer installed.", MsgBoxStyle.SystemModal, "No Printer installed")
        Else
            prnt = New Drawing.Printing.PrinterSettings
            If prnt.DefaultPageSettings.PaperSize.Kind <> Drawing.Printing.PaperKind.A4 Then
                MsgBox("Printer Paper Size is set to " & prnt.DefaultPageSettings.PaperSize.Kind.ToString & " and should be set to A4 size for Bizz Wizz." & Chr(13) & _
                    " It is recommended that you fix this setting in the Windows Printer Settings before you continue.", MsgBoxStyle.SystemModal, "Paper Size set incorrectly")
                'Be sure to tell the user
            End If
        End If
    End Sub
#End Region

#Region "Error Number can not be placed in 30's they will appear in giveaway sample source"
    ''' <summary>
    ''' The chosen printer name goes back through docketName, and cancelling leaves it empty. The
    ''' return value is always 0.
    ''' </summary>
    Public Function GetDocketPrinter(ByRef docketName As String)
        Dim prnDocket As PrintDialog
        prnDocket = New PrintDialog
        MsgBox("The Docket Printer Needs to be Check or Select!", MsgBoxStyle.Exclamation, "Setup Docket Printer")
        prnDocket.AllowPrintToFile = False
        prnDocket.AllowSomePages = False
        If prnDocket.ShowDialog() = DialogResult.OK Then
            docketName = prnDocket.PrinterSettings.PrinterName

        Else
            docketName = ""
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Applies orientation to Doc and can show a print dialog. It then offers to switch Doc's paper
    ''' to PaperKind and returns the copy count, which is 0 when the dialog is cancelled.
    ''' </summary>
    Function PrinterSetup(ByVal Doc As Drawing.Printing.PrintDocument, Optional ByVal ShowDialog As Boolean = False, Optional ByVal Landscape As Boolean = False, Optional ByVal PaperKind As Drawing.Printing.PaperKind = Drawing.Printing.PaperKind.A4, Optional ByVal pCopies As Integer = 1) As Integer
        Dim prn As Drawing.Printing.PrintDocument
        Dim dlg As System.Windows.Forms.PrintDialog
        Dim idx As Integer
        Dim sizeCount As Integer
        Dim Copies As Integer
        Copies = pCopies

        Doc.DefaultPageSettings.Landscape = Landscape
        If ShowDialog = True Then
            'ref (http://www.devx.com/dotnet/Article/27456)
            'Create new printdocument to associate with print dialog
            '
            prn = New Drawing.Printing.PrintDocument
            'Create new printdialog() & associate document with it
            'we don't want to change document settings so associate with new doc
            '
            dlg = New PrintDialog
            ' The dialog is bound to a separate new document so that choices made in it do not
            ' change Doc's page settings.
            prn.DefaultPageSettings.Landscape = Landscape
            dlg.Document = prn
            'Make sure printdialog reflects current number of copies
            '
            dlg.PrinterSettings.Copies = Copies
            'Show dialog and if good to print, gather required data
            '
            If dlg.ShowDialog = DialogResult.OK Then
                ' On OK, the chosen copy count is kept and the selected printer becomes the system
                ' default through Winspool.SetDefaultPrinter.
                Copies = dlg.PrinterSettings.Copies
                'Make sure the selected printer is set as default
                With dlg.PrinterSettings
                    Dim Printer As String = .PrinterName
                    Winspool.SetDefaultPrinter(Printer)
                    .PrinterName = Printer
                End With
            Else
                Copies = 0
            End If
            ' Detaches the document from the dialog before both are disposed.
            dlg.Document = Nothing
            dlg.Dispose()
            prn.Dispose()
        End If

        If Doc.DefaultPageSettings.PaperSize.Kind <> PaperKind Then
            If MsgBox("Default Printer Paper Size is set to " & Doc.DefaultPageSettings.PaperSize.Kind.ToString & Chr(13) & "Do you wish to Temporarily Set it to A4?", MsgBoxStyle.SystemModal Or MsgBoxStyle.YesNo, "Paper Size set incorrectly") = MsgBoxResult.Yes Then
                'Be sure to tell the user
                Dim tidx As Integer = -1
                ' Uses the first paper size on Doc's printer whose Kind matches. If none matches,
                ' the paper size is left as it was.
                sizeCount = Doc.PrinterSettings.PaperSizes.Count
                For idx = 0 To sizeCount - 1
                    If PaperKind = Doc.PrinterSettings.PaperSizes(idx).Kind Then
                        tidx = idx
                        Exit For
                    End If
                Next
                If tidx >= 0 Then
                    Doc.DefaultPageSettings.PaperSize = Doc.PrinterSettings.PaperSizes(tidx)
                End If
            End If
        End If

        Return Copies
        ' This function should be called before the print routine
        ' if the Print Routine is used the "doc.PrintPage" event will fire
    End Function

#End Region

    ''' <summary>
    ''' Param1 prefixes the record file name and Param3 picks the mode. Mode 1 saves an expiry
    ''' Param2 days after today. Mode 2 loads and returns the stored number, generating one if it is
    ''' under 256. Mode 3 checks the code in Param2 and saves a new expiry. Modes 4 and 5 return the
    ''' days left in Param2, or lock the record.
    ''' </summary>
    Public Sub PUP(ByVal Param1 As String, ByRef Param2 As String, ByVal Param3 As Integer)
        Dim volnam0 As String
        Dim hour22 As Integer
        dateday0 = Right("0" + LTrim(Str(DateAndTime.Day(Now))), 2)
        datemonth0 = Right("0" + LTrim(Str(DateAndTime.Month(Now))), 2)
        datedash0 = "-"
        dateyear0 = Mid(Str(DateAndTime.Year(Now)), 2, 4)
        ' An approximate day count: year times 360, plus month times 30, plus day. Month 3, day 5
        ' adds 95 to the year term.
        todaynumber = Val(dateyear0) * 360 + Val(datemonth0) * 30 + Val((dateday0))
        Dim drivelet As String = Mid(CurDir(), 1, 2)
        Dim zz0 As New System.IO.DriveInfo(drivelet)
        hour22 = Hour(Now)
        ' The volume label is padded and cut to 10 characters. Modes 4 and 5 compare it with the
        ' stored name.
        volnam0 = Mid(zz0.VolumeLabel + "         ", 1, 10)
        Select Case Param3
            Case 1
                pupfile0.nam0 = volnam0.PadRight(10)
                pupfile0.stat0 = (Val(todaynumber) + Val(Param2)).ToString.PadRight(10)
                ' number0 is the current hour times the minute plus 256, so it is always at least
                ' 256.
                pupfile0.number0 = (hour22 * Minute(Now) + 256).ToString.PadRight(10)
                saveNoPath(Param1 & "syst.dll", 1, 1, 30, 30)
            Case 2
                loadNoPath(Param1 & "syst.dll", 1, 1, 30, 30)
                Param2 = Val(pupfile0.number0).ToString
                If Val(Param2) < 256 Then
                    Param2 = (hour22 * Minute(Now) + 256).ToString
                End If
            Case 3
                loadNoPath(Param1 & "syst.dll", 1, 1, 30, 30)
                Dim z0, z1 As Integer
                Param2 = Trim(Param2)
                z0 = Len(Param2)
                ' Param2 is accepted if it starts with a fixed prefix, or if everything but its
                ' last three characters equals one and a half times, truncated, the stored number
                ' or the month plus the year. Otherwise a message is shown and End stops the
                ' program.
                If Mid(Param2, 1, 5) = "-6076" Then GoTo 51
                If Mid(Param2, 1, z0 - 3) = Fix(Val(pupfile0.number0) * 3 / 2).ToString Then GoTo 51
                If Mid(Param2, 1, z0 - 3) = Fix((Val(datemonth0) + Val(dateyear0)) * 3 / 2).ToString Then GoTo 51
                MsgBox("Password Number is incorrect", MsgBoxStyle.Exclamation, "Password")
                End
51:
                ' A code starting with 9, with Param1 equal to FTF in any case, stores stat0 2060.
                ' Modes 4 and 5 treat that value as unlimited and report 360.
                If Left(Trim(Param2), 1) = "9" And UCase(Param1) = "FTF" Then
                    pupfile0.nam0 = volnam0.PadRight(10)
                    pupfile0.stat0 = "2060".PadRight(10)
                    pupfile0.number0 = (hour22 * Minute(Now) + 256).ToString.PadRight(10)
                    saveNoPath(Param1 & "syst.dll", 1, 1, 30, 30)
                    Exit Sub
                End If
                ' A code ending in 3 uses the two characters before that 3 as a month count,
                ' capped at 12. For example, a code ending in 063 gives 6 months, and the expiry
                ' is today plus 180.
                If Right(Trim(Param2), 1) = "3" Then
                    pupfile0.nam0 = volnam0.PadRight(10)
                    z1 = Val(Mid(Param2, z0 - 2, 2))
                    If z1 > 12 Then z1 = 12
                    pupfile0.stat0 = (todaynumber + z1 * 30).ToString.PadRight(10)
                    pupfile0.number0 = (hour22 * Minute(Now) + 256).ToString.PadRight(10)
                    saveNoPath(Param1 & "syst.dll", 1, 1, 30, 30)
                    Exit Sub
                End If
                MsgBox("Password Number not matching Serial Number", MsgBoxStyle.Exclamation, "Password")
            Case 4, 5
                loadNoPath(Param1 & "syst.dll", 1, 1, 30, 30)
                ' A record saved on a drive with a different volume label locks the program.
                If Trim(pupfile0.nam0) <> Trim(volnam0) Then GoTo 88
                If Val(pupfile0.stat0) = 2060 Then
                    Param2 = "360"
                Else
                    ' Remaining days are the expiry minus today. Values above 390 or below 1 lock
                    ' the program.
                    I = Val(pupfile0.stat0) - todaynumber
                    If I > 390 Then GoTo 88
                    If I < 1 Then GoTo 88
                    Param2 = I.ToString
                End If
                Exit Sub
88:
                ' Locking stores an expiry of yesterday so later checks also fail, and returns 0
                ' days. Mode 4 then shows a message and ends the program, and mode 5 returns
                ' silently.
                pupfile0.nam0 = volnam0.PadRight(10)
                pupfile0.stat0 = (Val(todaynumber) - 1).ToString.PadRight(10)
                pupfile0.number0 = (hour22 * Minute(Now) + 256).ToString.PadRight(10)
                saveNoPath(Param1 & "syst.dll", 1, 1, 30, 30)
                Param2 = "0"
                If Param3 <> 5 Then
                    MsgBox("Program Locked Please Unlock from the main menu", MsgBoxStyle.Exclamation Or MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "Bizz Wizz Unlock Note")
                    End
                End If
        End Select
    End Sub
    '//////////////////////////////////////////////////////////////////////////////////
End Module
