''' <summary>
''' Holds one RSS channel in module-level state and moves it between memory and an RSS 2.0 file.
''' readXML fills the channel title, link, description and item list from a file and remembers its
''' path. Callers then change the channel with the setters and the list with addItem, removeItem or
''' the list from getItems, and buildFeed writes everything back to the remembered path. Item
''' objects carry each entry's title, link, description and date. Every caller shares this single
''' state, so destroy resets the path, main channel fields and items between feeds.
''' </summary>
Module feed

    Private fileName As String
    Private chanTitle As String
    Private chanLink As String
    Private chanDescription As String
    Private chanLanguage As String
    Private chanCopyright As String
    Private chanManagingEditor As String
    Private chanWebmaster As String
    Private chanPubdate As String
    Private chanLastBuildDate As String
    Private chanDocs As String
    Private chanTTL As String
    ''' <summary>
    ''' Item objects in feed order; buildFeed writes them in this order and readXML appends to the
    ''' end.
    ''' </summary>
    Private chanItems As New ArrayList()

    Sub destroy()

        fileName = Nothing
        chanTitle = Nothing
        chanLink = Nothing
        chanDescription = Nothing
        chanLanguage = Nothing
        chanItems = Nothing
        chanItems = New ArrayList()

    End Sub

    Function getFile() As String
        Return fileName
    End Function

    Sub setFile(ByVal pFile As String)
        fileName = pFile
    End Sub

    Function getTitle() As String
        Return chanTitle
    End Function

    Function getLink() As String
        Return chanLink
    End Function

    Function getDescription() As String
        Return chanDescription
    End Function

    Sub setChannel(ByVal pTitle As String, ByVal pLink As String, ByVal pDescription As String)
        chanTitle = pTitle
        chanLink = pLink
        chanDescription = pDescription
    End Sub

    Sub setLanguage(ByVal pLanguage As String)
        chanLanguage = pLanguage
    End Sub

    Sub setCopyright(ByVal pCopyright As String)
        chanCopyright = pCopyright
    End Sub

    Sub setManagingEditor(ByVal pManagingEditor As String)
        chanManagingEditor = pManagingEditor
    End Sub

    Sub setWebmaster(ByVal pWebmaster As String)
        chanWebmaster = pWebmaster
    End Sub

    Sub setPubDate(ByVal pPubDate As String)
        chanPubdate = pPubDate
    End Sub

    Sub setLastBuildDate(ByVal pLastBuildDate As String)
        chanLastBuildDate = pLastBuildDate
    End Sub

    Sub setDocs(ByVal pDocs As String)
        chanDocs = pDocs
    End Sub

    Sub setTTL(ByVal pTTL As String)
        chanTTL = pTTL
    End Sub

    ''' <summary>
    ''' One feed entry, read and changed only through its get and set methods; its date is what
    ''' buildFeed writes as pubDate.
    ''' </summary>
    Class Item

        Private itemTitle As String
        Private itemLink As String
        Private itemDescription As String
        Private itemDate As DateTime

        Public Sub New(ByVal pTitle As String, ByVal pLink As String, ByVal pDescription As String)
            itemTitle = pTitle
            itemLink = pLink
            itemDescription = pDescription
            ' The date is stamped when the item is created; readXML sets a loaded item's date from
            ' its pubDate with setDate.
            itemDate = Now()
        End Sub

        Public Function getTitle() As String
            Return itemTitle
        End Function

        Public Function getLink() As String
            Return itemLink
        End Function

        Public Function getDescription() As String
            Return itemDescription
        End Function

        Public Function getDate() As DateTime
            Return itemDate
        End Function

        Public Sub setTitle(ByVal pTitle As String)
            itemTitle = pTitle
        End Sub

        Public Sub setLink(ByVal pLink As String)
            itemLink = pLink
        End Sub

        Public Sub setDescription(ByVal pDescription As String)
            itemDescription = pDescription
        End Sub

        Public Sub setDate(ByVal pDate As DateTime)
            itemDate = pDate
        End Sub

    End Class

    Sub addItem(ByRef pItem As Item)
        chanItems.Add(pItem)
    End Sub

    ''' <summary>
    ''' pIndex is a zero-based position in chanItems; items after it move down by one, and an index
    ''' outside 0 to Count - 1 makes RemoveAt throw.
    ''' </summary>
    Sub removeItem(ByVal pIndex As Integer)
        chanItems.RemoveAt(pIndex)
    End Sub

    ''' <summary>
    ''' Returns the module's own list rather than a copy, so callers such as frmItem change items in
    ''' place through it.
    ''' </summary>
    Function getItems() As ArrayList
        Return chanItems
    End Function


    ''' <summary>
    ''' Writes the whole channel to fileName, replacing any existing file, and returns True on
    ''' success; any exception, including one from an unset fileName, is shown in a message box and
    ''' gives False.
    ''' </summary>
    Function buildFeed() As Boolean

        Try

            Dim streamWriter As New System.IO.StreamWriter(fileName)

            streamWriter.WriteLine("<?xml version=""1.0""?>")
            streamWriter.WriteLine("<rss version=""2.0"">")
            streamWriter.WriteLine("  <channel>")
            ' Text is escaped, so an ampersand or a less-than sign keeps the file well-formed.
            If chanTitle <> "" Then streamWriter.WriteLine("    <title>" & System.Security.SecurityElement.Escape(chanTitle) & "</title>")
            ' A channel field that is Nothing or empty is left out, since VB compares Nothing
            ' equal to ""; the item fields below are always written, even when empty.
            If chanLink <> "" Then streamWriter.WriteLine("    <link>" & System.Security.SecurityElement.Escape(chanLink) & "</link>")
            If chanDescription <> "" Then streamWriter.WriteLine("    <description>" & System.Security.SecurityElement.Escape(chanDescription) & "</description>")
            For Each feedItem As feed.Item In chanItems
                streamWriter.WriteLine("    <item>")
                streamWriter.WriteLine("      <title>" & System.Security.SecurityElement.Escape(feedItem.getTitle()) & "</title>")
                streamWriter.WriteLine("      <link>" & System.Security.SecurityElement.Escape(feedItem.getLink()) & "</link>")
                ' RFC 822 date in GMT, as RSS 2.0 asks.
                streamWriter.WriteLine("      <pubDate>" & feedItem.getDate().ToUniversalTime().ToString("r") & "</pubDate>")
                streamWriter.WriteLine("      <description>" & System.Security.SecurityElement.Escape(feedItem.getDescription()) & "</description>")
                streamWriter.WriteLine("    </item>")
            Next
            streamWriter.WriteLine("  </channel>")
            streamWriter.WriteLine("</rss>")

            streamWriter.Close()

            Return True

        Catch ex As Exception
            MsgBox("An error occurred: " & ex.Message)
        End Try

        Return False

    End Function


    ''' <summary>
    ''' fileName changes first, but a missing file or malformed XML throws out of this method before
    ''' any channel field changes, because On Error Resume Next only covers the lines after it.
    ''' </summary>
    Sub readXML(ByVal pFile As String)

        Dim title As String
        Dim link As String
        Dim description As String
        Dim xmlItems As System.Xml.XmlNodeList

        fileName = pFile

        Dim streamReader As New System.IO.StreamReader(pFile)
        ' From here pFile holds the file's text, not its path.
        pFile = streamReader.ReadToEnd()
        streamReader.Close()

        Dim doc As New System.Xml.XmlDocument()
        ' With no resolver, the parser fetches no external DTD or entity the document names.
        doc.XmlResolver = Nothing
        doc.InnerXml = pFile

        ' From here a failing line is skipped: a missing channel element leaves that field's old
        ' value, and items are added to the current list, so a caller wanting only the file's
        ' content calls destroy first.
        On Error Resume Next

        ' Each indexer returns the first child element with that name, or Nothing, in which case
        ' InnerText fails and the line is skipped.
        chanTitle = doc("rss")("channel")("title").InnerText
        chanLink = doc("rss")("channel")("link").InnerText
        chanDescription = doc("rss")("channel")("description").InnerText

        xmlItems = doc("rss")("channel").ChildNodes
        For i As Integer = 0 To xmlItems.Count - 1
            ' Only direct children of channel named item become items; the channel's own title,
            ' link and description were read above.
            If xmlItems.Item(i).Name = "item" Then
                ' A missing element leaves its value empty, not the previous item's.
                title = Nothing
                link = Nothing
                description = Nothing
                title = xmlItems.Item(i)("title").InnerText
                link = xmlItems.Item(i)("link").InnerText
                description = xmlItems.Item(i)("description").InnerText
                Dim newItem As Item = New feed.Item(title, link, description)
                ' Without a pubDate that parses, the item keeps the load time.
                newItem.setDate(DateTime.Parse(xmlItems.Item(i)("pubDate").InnerText, System.Globalization.CultureInfo.InvariantCulture))
                addItem(newItem)
            End If
        Next

    End Sub

End Module
