' Sets up the orders list window: on load it picks the order-book prefix and applies the
' current-book filter, and each time it is shown it refills the salesperson list and resets the
' order list.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports Outlook = Microsoft.Office.Interop.Outlook

Partial Public Class listForm

    Inherits System.Windows.Forms.Form

    Private Sub listForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\ Orders - " & ordModule.bizName
        ' A blank prefix or one starting with a null character counts as unset, so the list prefix
        ' falls back to the order prefix, then to "A".
        If Trim(CompSetup0.ordprelist0) = "" OrElse Asc(CompSetup0.ordprelist0) = 0 Then
            CompSetup0.ordprelist0 = CompSetup0.ordprefix0
        End If
        If Trim(CompSetup0.ordprelist0) = "" OrElse Asc(CompSetup0.ordprelist0) = 0 Then
            CompSetup0.ordprelist0 = "A"
            CompSetup0.ordprefix0 = "A"
        End If
        bookBox.Text = CompSetup0.ordprelist0
        BookAllCk.Checked = False
        CurrentBkCk.Checked = True
        EnteredBkCk.Checked = False
        ' Runs the click handler directly so the current-book filter takes effect without a click.
        CurrentBkCk_Click(Nothing, Nothing)
    End Sub

    Private Sub listForm_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The event also fires when the form hides, so that case is skipped.
        If Not Me.Visible Then Exit Sub

        'fill sales names
        salesCombo.Items.Clear()
        ' The combo is cleared first, so reshowing never duplicates entries; user slot 0 is never
        ' listed.
        For I = 1 To 50
            salesCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
        Next
        listPanel.Enabled = True
        totalPanel.Visible = True




        resetlistall()
        Listall.Focus()

    End Sub

End Class
