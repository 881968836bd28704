Imports System.IO

Public Class PinAndCategoryTests

    ' Writes a PIN into pinSetup1.fil through the program's own saveone, as the suite's setup does.
    Private Sub SetPin(ByVal field As String, ByVal pin As String)
        ' A new pinSetup record is used, so only the PIN named by field is set and the other keeps
        ' the new record's value. The record is written as record 1 of pinSetup1.fil.
        Run(Sub()
                ordModule.pinSetup0 = New ordModule.pinSetup
                If field = "order" Then ordModule.pinSetup0.pinOrder0 = pin Else ordModule.pinSetup0.pinChange0 = pin
                rwmod.saveone("pinSetup1.fil", 0, 1, 26, ordModule.pinsetupln)
            End Sub)
    End Sub

    ''' <summary>
    ''' Builds an Answer that types pin into any PasswordForm shown and answers OK to every form,
    ''' PIN prompt or not.
    ''' </summary>
    Private Function PinAnswer(ByVal pin As String) As Func(Of Form, DialogResult?)
        Return Function(f)
                   If TypeOf f Is PasswordForm Then CType(f, PasswordForm).PinBox.Text = pin
                   Return DialogResult.OK
               End Function
    End Function

    ''' <summary>
    ''' With the order PIN saved, starting shows the order PIN prompt. Typing that PIN must leave
    ''' password at 7 and the order screen's main panel visible.
    ''' </summary>
    <Fact>
    Public Sub StartAsksForTheOrderPinAndTheRightPinReachesTheOrderMenu()
        NewDataFolder()
        SetPin("order", "4321")
        Answer = PinAnswer("4321")
        StartProgram()
        Assert.Contains("Order's Pin", Run(Function() Forms.PasswordForm.Label2.Text))
        Assert.Equal(7, ordModule.password)
        Assert.True(Run(Function() Forms.ordform.Visible AndAlso Forms.ordform.mainpanel.Visible))
    End Sub

    <Fact>
    Public Sub WrongPinOrCancelLeavesPasswordZero()
        NewDataFolder()
        ' Only the in-memory PIN is set, and the form is shown directly instead of through a
        ' program start.
        Run(Sub() ordModule.pinSetup0.pinOrder0 = "4321")
        Answer = PinAnswer("1234")
        Run(Sub()
                ' password is preset to 7 so the assert below shows the form itself cleared it to
                ' 0.
                ordModule.password = 7
                Forms.PasswordForm.ShowDialog()
            End Sub)
        Assert.Equal(0, ordModule.password)
        ' The right PIN typed but the form cancelled must still leave password at 0.
        Answer = Function(f)
                     CType(f, PasswordForm).PinBox.Text = "4321"
                     Return DialogResult.Cancel
                 End Function
        Run(Sub()
                ordModule.password = 7
                Forms.PasswordForm.ShowDialog()
            End Sub)
        Assert.Equal(0, ordModule.password)
    End Sub

    <Fact>
    Public Sub ChangePinGatesTheSetupTabAndTheListsDelete()
        NewDataFolder()
        SetPin("change", "77")
        StartProgram()
        Answer = PinAnswer("11")
        ' A wrong change PIN keeps the setup panel hidden; 77, the saved one, opens it.
        Click(Run(Function() Forms.ordform.setupBut))
        Assert.False(Run(Function() Forms.ordform.setupPanel.Visible))
        Answer = PinAnswer("77")
        Click(Run(Function() Forms.ordform.setupBut))
        Assert.True(Run(Function() Forms.ordform.setupPanel.Visible))

        Click(Run(Function() Forms.ordform.listallbut))
        Pump()
        ' Seen is emptied so only messages from the delete presses below are checked. No Items In
        ' List must appear only after the right PIN is given.
        Seen.Clear()
        Answer = PinAnswer("11")
        Click(Run(Function() Forms.listForm.delInvBut))
        Assert.DoesNotContain(Seen, Function(s) s.Contains("No Items In List"))
        Answer = PinAnswer("77")
        Click(Run(Function() Forms.listForm.delInvBut))
        Assert.Contains(Seen, Function(s) s.Contains("No Items In List"))
    End Sub

    <Fact>
    Public Sub PickingACategoryChangesTheCategoryShownAndCancelKeepsIt()
        NewDataFolder()
        StartProgram()
        Run(Sub()
                ' Category 5 is named Freight and saved, while the payment form opens with
                ' category 2 current.
                ordModule.cat0(5).catnam0 = "Freight"
                rwmod.saveone("catnames.fil", 0, 5, 2, ordModule.catln)
                ordModule.catnum = 2
                Forms.Payinputform.Show()
            End Sub)
        Pump()
        Answer = Function(f)
                     If TypeOf f Is catsuppform Then
                         Dim l = CType(f, catsuppform).catlist
                         ' FindString selects the first list item that begins with 005.
                         l.SelectedIndex = l.FindString("005")
                     End If
                     Return DialogResult.OK
                 End Function
        Click(Run(Function() Forms.Payinputform.catbut))
        Assert.Equal(5, CInt(Run(Function() Forms.Payinputform.catnumlabel.Text)))
        Assert.StartsWith("Freight /", Run(Function() Forms.Payinputform.catnamelabel.Text))
        ' Cancelling the category dialog must leave category 5 in place.
        Answer = Function(f) DialogResult.Cancel
        Click(Run(Function() Forms.Payinputform.catbut))
        Assert.Equal(5, CInt(Run(Function() Forms.Payinputform.catnumlabel.Text)))
    End Sub
End Class
