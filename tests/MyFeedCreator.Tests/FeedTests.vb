''' <summary>
''' The jobs of the main window, the item dialog and the module feed, through the program's own
''' default form instances. One class, so the tests never share the one feed at the same time;
''' none of them reaches a MsgBox or a file dialog.
''' </summary>
Public Class FeedTests

    ''' <summary>
    ''' Returns the program's own default form instances, so frmMain and frmItem here are the same
    ''' objects that frmMain's handlers and frmItem.open work on.
    ''' </summary>
    Private ReadOnly Property Forms As Global.MyFeedCreator.My.MyProject.MyForms
        Get
            Return Global.MyFeedCreator.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from an empty feed. The
    ''' window is shown so that PerformClick, which needs a visible control, fires the handlers.
    ''' </summary>
    Public Sub New()
        feed.destroy()
        Forms.frmMain.Show()
    End Sub

    Private Sub addTwoItems()
        feed.addItem(New feed.Item("A", "http://a/", "first & <b>"))
        feed.addItem(New feed.Item("B", "http://b/", "second"))
        Forms.frmMain.updateItems()
    End Sub

    <Fact>
    Public Sub Add_through_the_item_dialog_puts_the_item_in_the_feed_and_the_list()
        ' btnAdd opens the dialog with no arguments, the new-item mode. The asserts hold that OK
        ' appends one item and refills the main list.
        Forms.frmMain.btnAdd.PerformClick()
        Forms.frmItem.txtTitle.Text = "A"
        Forms.frmItem.txtLink.Text = "http://a/"
        Forms.frmItem.txtDescription.Text = "first"
        Forms.frmItem.OK_Button.PerformClick()

        Assert.Equal(1, feed.getItems().Count)
        Assert.Equal("http://a/", feed.getItems()(0).getLink())
        Assert.Equal("first", feed.getItems()(0).getDescription())
        Assert.Equal({"A"}, Forms.frmMain.lstItems.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub Edit_of_the_second_item_changes_only_that_item()
        addTwoItems()
        ' btnEdit passes item 1's fields and index 1 to frmItem.open. The description is left
        ' alone, so it must come back as "second".
        Forms.frmMain.lstItems.SelectedIndex = 1
        Forms.frmMain.btnEdit.PerformClick()
        Assert.Equal("B", Forms.frmItem.txtTitle.Text)
        Forms.frmItem.txtTitle.Text = "B2"
        Forms.frmItem.txtLink.Text = "http://b2/"
        Forms.frmItem.OK_Button.PerformClick()

        Assert.Equal("A", feed.getItems()(0).getTitle())
        Assert.Equal("http://a/", feed.getItems()(0).getLink())
        Assert.Equal("B2", feed.getItems()(1).getTitle())
        Assert.Equal("http://b2/", feed.getItems()(1).getLink())
        Assert.Equal("second", feed.getItems()(1).getDescription())
        Assert.Equal({"A", "B2"}, Forms.frmMain.lstItems.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub Remove_takes_the_selected_item_out_of_the_feed_and_the_list()
        addTwoItems()
        Forms.frmMain.lstItems.SelectedIndex = 0
        ' Removing index 0 shifts B down to index 0 in both the feed and the list.
        Forms.frmMain.btnRemove.PerformClick()

        Assert.Equal(1, feed.getItems().Count)
        Assert.Equal("B", feed.getItems()(0).getTitle())
        Assert.Equal({"B"}, Forms.frmMain.lstItems.Items.Cast(Of String)())

        ' With nothing selected, Edit and Remove do nothing.
        Forms.frmMain.lstItems.SelectedIndex = -1
        ' Both handlers skip their work when SelectedIndex is -1.
        Forms.frmMain.btnRemove.PerformClick()
        Forms.frmMain.btnEdit.PerformClick()
        Assert.Equal(1, feed.getItems().Count)
    End Sub

    <Fact>
    Public Sub Cancel_changes_nothing()
        addTwoItems()
        ' Cancel is tried in both dialog modes, edit at index 0 and new. Neither may change the
        ' two items.
        Forms.frmItem.open("A", "http://a/", "first", 0)
        Forms.frmItem.txtTitle.Text = "changed"
        Forms.frmItem.Cancel_Button.PerformClick()

        Forms.frmItem.open()
        Forms.frmItem.txtTitle.Text = "new"
        Forms.frmItem.txtLink.Text = "http://new/"
        Forms.frmItem.txtDescription.Text = "new"
        Forms.frmItem.Cancel_Button.PerformClick()

        Assert.Equal(2, feed.getItems().Count)
        Assert.Equal("A", feed.getItems()(0).getTitle())
    End Sub

    <Fact>
    Public Sub New_empties_the_feed_the_channel_and_the_list()
        addTwoItems()
        feed.setChannel("T", "http://t/", "D")
        Forms.frmMain.txtTitle.Text = "T"
        ' btnNew sets the boxes to Nothing, which a TextBox reads back as "". The feed's title is
        ' Nothing after destroy.
        Forms.frmMain.btnNew.PerformClick()

        Assert.Equal(0, feed.getItems().Count)
        Assert.Null(feed.getTitle())
        Assert.Equal("", Forms.frmMain.txtTitle.Text)
        Assert.Equal(0, Forms.frmMain.lstItems.Items.Count)
    End Sub

    <Fact>
    Public Sub Save_then_open_gives_back_the_channel_and_the_items_in_order()
        ' GetTempFileName creates the file, so getFile is not empty and Save skips its dialog.
        Dim path As String = IO.Path.GetTempFileName()
        Try
            addTwoItems()
            Forms.frmMain.txtTitle.Text = "T & <T>"
            Forms.frmMain.txtLink.Text = "http://t/"
            Forms.frmMain.txtDescription.Text = "D"
            ' With a file already set, Save writes to it without asking.
            feed.setFile(path)
            Forms.frmMain.btnSave.PerformClick()
            ' The regex expects an RFC 1123 date, for example "Mon, 02 Mar 2026 08:00:00 GMT".
            Assert.Matches("<pubDate>\w{3}, \d\d \w{3} \d{4} \d\d:\d\d:\d\d GMT</pubDate>", IO.File.ReadAllText(path))

            ' readXML appends, so without destroy the feed would hold four items.
            feed.destroy()
            feed.readXML(path)

            Assert.Equal(path, feed.getFile())
            Assert.Equal({"T & <T>", "http://t/", "D"}, {feed.getTitle(), feed.getLink(), feed.getDescription()})
            Assert.Equal(2, feed.getItems().Count)
            Assert.Equal({"A", "http://a/", "first & <b>"}, {feed.getItems()(0).getTitle(), feed.getItems()(0).getLink(), feed.getItems()(0).getDescription()})
            Assert.Equal({"B", "http://b/", "second"}, {feed.getItems()(1).getTitle(), feed.getItems()(1).getLink(), feed.getItems()(1).getDescription()})

            ' Link and description are saved without a title too.
            Forms.frmMain.txtTitle.Text = ""
            ' An empty title box comes back from the file as Nothing, not "".
            Forms.frmMain.btnSave.PerformClick()
            feed.destroy()
            feed.readXML(path)
            Assert.Equal({Nothing, "http://t/", "D"}, {feed.getTitle(), feed.getLink(), feed.getDescription()})
        Finally
            ' Runs even when an assert fails, so no temp file is left behind.
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub readXML_throws_on_a_file_that_is_not_XML_and_keeps_each_item_its_own_date_and_elements()
        Dim path As String = IO.Path.GetTempFileName()
        Try
            IO.File.WriteAllText(path, "just text")
            ' ThrowsAny also accepts types derived from XmlException.
            Assert.ThrowsAny(Of Xml.XmlException)(Sub() feed.readXML(path))

            ' The second item has no link or pubDate, so it shows whether it wrongly picks up the
            ' first item's values.
            IO.File.WriteAllText(path, "<rss><channel><title>T</title>" &
                "<item><title>A</title><link>http://a/</link><pubDate>Mon, 02 Mar 2026 08:00:00 GMT</pubDate><description>D</description></item>" &
                "<item><title>B</title><description>E</description></item></channel></rss>")
            feed.destroy()
            feed.readXML(path)

            Assert.Equal("T", feed.getTitle())
            Assert.Equal(2, feed.getItems().Count)
            ' Compared in UTC, so the machine's time zone does not change the outcome.
            Assert.Equal(New DateTime(2026, 3, 2, 8, 0, 0, DateTimeKind.Utc), feed.getItems()(0).getDate().ToUniversalTime())
            Assert.Equal("B", feed.getItems()(1).getTitle())
            Assert.Null(feed.getItems()(1).getLink())
            Assert.Equal("E", feed.getItems()(1).getDescription())
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

End Class
