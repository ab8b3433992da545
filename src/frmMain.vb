Public Class frmMain

    ''' <summary>
    ''' Refills the list from feed.getItems(), one title per line, so a line's index is the item's index.
    ''' </summary>
    Public Sub updateItems()
        lstItems.Items.Clear()
        For Each feedItem As feed.Item In feed.getItems()
            lstItems.Items.Add(feedItem.getTitle())
        Next
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        feed.destroy()
        txtTitle.Text = Nothing
        txtLink.Text = Nothing
        txtDescription.Text = Nothing
        updateItems()
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' readXML appends to the list, so the open feed is emptied first.
            feed.destroy()
            Try
                feed.readXML(OpenFileDialog1.FileName)
            Catch ex As Exception
                MsgBox("An error occurred: " & ex.Message)
                ' readXML has already stored the path; a failed open leaves a new, empty feed.
                feed.destroy()
            End Try

            txtTitle.Text = feed.getTitle()
            txtLink.Text = feed.getLink()
            txtDescription.Text = feed.getDescription()
            updateItems()

        End If

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        feed.setChannel(txtTitle.Text, txtLink.Text, txtDescription.Text)

        ' A new feed has no file yet; an opened one is written back to where it came from.
        If feed.getFile() = "" Then
            If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            feed.setFile(SaveFileDialog1.FileName)
        End If

        feed.buildFeed()

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        frmItem.open()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If lstItems.SelectedIndex <> -1 Then
            Dim feedItem As feed.Item = feed.getItems()(lstItems.SelectedIndex)
            frmItem.open(feedItem.getTitle(), feedItem.getLink(), feedItem.getDescription(), lstItems.SelectedIndex)
        End If
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If lstItems.SelectedIndex <> -1 Then
            feed.removeItem(lstItems.SelectedIndex)
            updateItems()
        End If
    End Sub

End Class
