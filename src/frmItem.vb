''' <summary>
''' Dialog that adds a new feed item or edits an existing one in the shared feed list. The open
''' overload chosen sets the mode, and OK checks that all three fields are filled, writes them to
''' the feed, then calls frmMain.updateItems.
''' </summary>
Public Class frmItem

    ''' <summary>
    ''' -1 means a new item; any other value is the zero-based index in feed.getItems() of the item
    ''' being edited.
    ''' </summary>
    Private itemPos As Integer

    Public Sub open()
        itemPos = -1
        Me.Show()
    End Sub

    Public Sub open(ByVal pTitle As String, ByVal pLink As String, ByVal pDescription As String, ByVal pPos As Integer)
        itemPos = pPos
        txtTitle.Text = pTitle
        txtLink.Text = pLink
        txtDescription.Text = pDescription
        Me.Show()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        If txtTitle.Text <> "" And txtLink.Text <> "" And txtDescription.Text <> "" Then

            If itemPos = -1 Then
                Dim newItem As feed.Item = New feed.Item(txtTitle.Text, txtLink.Text, txtDescription.Text)
                feed.addItem(newItem)
            Else
                ' The list holds Object, so setTitle and the other setters are bound at run time;
                ' the item's date is left unchanged.
                feed.getItems()(itemPos).setTitle(txtTitle.Text)
                feed.getItems()(itemPos).setLink(txtLink.Text)
                feed.getItems()(itemPos).setDescription(txtDescription.Text)
            End If

            frmMain.updateItems()
            ' Boxes are emptied after saving, since open() for a new item does not clear them
            ' itself.
            txtTitle.Text = Nothing
            txtLink.Text = Nothing
            txtDescription.Text = Nothing

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Else

            MsgBox("All fields are required")

        End If

    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
