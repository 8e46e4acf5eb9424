' Writes a list of categories to an XML file. Each category's attributes arrive as separate
' parallel collections set through write-only properties. Callers assign the file name, the
' comment and the collections first, then call SaveSettings. SaveSettings walks the category-name
' collection by index and reads the same position from every other collection, so item i of each
' collection must describe the same category. The output is an XML comment followed by a
' Categories root with one Category element per name. Success or failure comes back as a Boolean,
' and the exception types the method catches are not rethrown.
Option Compare Text

Imports System.Text
Imports System.IO
Imports System.Windows.Forms

Class SaveCategories
    Friend WriteOnly Property FileName() As String
        Set(ByVal value As String)
            _FileName = value
        End Set
    End Property
    ''' <summary>
    ''' Full target path. Its directory must already exist, or SaveSettings returns False without
    ''' writing anything.
    ''' </summary>
    Private _FileName As String

    Friend WriteOnly Property Comment() As String
        Set(ByVal value As String)
            _Comment = value
        End Set
    End Property
    ''' <summary>
    ''' Written as an XML comment ahead of the root element, not as an element.
    ''' </summary>
    Private _Comment As String

    Friend WriteOnly Property CategoryName() As System.Collections.ObjectModel.Collection(Of String)
        Set(ByVal value As System.Collections.ObjectModel.Collection(Of String))
            _CategoryName = value
        End Set
    End Property
    ''' <summary>
    ''' Its Count alone sets how many Category elements are written. The setter stores the caller's
    ''' collection reference in place of the default empty one.
    ''' </summary>
    Private _CategoryName As New System.Collections.ObjectModel.Collection(Of String)

    Friend WriteOnly Property Folder() As System.Collections.ObjectModel.Collection(Of String)
        Set(ByVal value As System.Collections.ObjectModel.Collection(Of String))
            _Folder = value
        End Set
    End Property
    Private _Folder As New System.Collections.ObjectModel.Collection(Of String)

    Friend WriteOnly Property Description() As System.Collections.ObjectModel.Collection(Of String)
        Set(ByVal value As System.Collections.ObjectModel.Collection(Of String))
            _Description = value
        End Set
    End Property
    Private _Description As New System.Collections.ObjectModel.Collection(Of String)

    Friend WriteOnly Property TextColor() As System.Collections.ObjectModel.Collection(Of System.Drawing.Color)
        Set(ByVal value As System.Collections.ObjectModel.Collection(Of System.Drawing.Color))
            _TextColor = value
        End Set
    End Property
    ''' <summary>
    ''' Saved without the Color wrapper text from ToString (see the TextColor element below).
    ''' </summary>
    Private _TextColor As New System.Collections.ObjectModel.Collection(Of System.Drawing.Color)

    Friend WriteOnly Property IconIndex() As System.Collections.ObjectModel.Collection(Of Integer)
        Set(ByVal value As System.Collections.ObjectModel.Collection(Of Integer))
            _IconIndex = value
        End Set
    End Property
    Private _IconIndex As New System.Collections.ObjectModel.Collection(Of Integer)

    Friend WriteOnly Property FileCount() As System.Collections.ObjectModel.Collection(Of Integer)
        Set(ByVal value As System.Collections.ObjectModel.Collection(Of Integer))
            _FileCount = value
        End Set
    End Property
    Private _FileCount As New System.Collections.ObjectModel.Collection(Of Integer)

    Friend WriteOnly Property AverageTime() As System.Collections.ObjectModel.Collection(Of Integer)
        Set(ByVal value As System.Collections.ObjectModel.Collection(Of Integer))
            _AverageTime = value
        End Set
    End Property
    Private _AverageTime As New System.Collections.ObjectModel.Collection(Of Integer)

    Friend WriteOnly Property SelectionMethod() As System.Collections.ObjectModel.Collection(Of SelectionMethod)
        Set(ByVal value As System.Collections.ObjectModel.Collection(Of SelectionMethod))
            _SelectionMethod = value
        End Set
    End Property
    Private _SelectionMethod As New System.Collections.ObjectModel.Collection(Of SelectionMethod)

    Friend WriteOnly Property LastSelectedIndex() As System.Collections.ObjectModel.Collection(Of Integer)
        Set(ByVal value As System.Collections.ObjectModel.Collection(Of Integer))
            _LastSelectedIndex = value
        End Set
    End Property
    ''' <summary>
    ''' The only collection allowed to be empty; when it is, every category gets an empty
    ''' LastSelectedIndex element.
    ''' </summary>
    Private _LastSelectedIndex As New System.Collections.ObjectModel.Collection(Of Integer)

    Friend WriteOnly Property MinimumRepeatInterval() As System.Collections.ObjectModel.Collection(Of Integer)
        Set(ByVal value As System.Collections.ObjectModel.Collection(Of Integer))
            _MinimumRepeatInterval = value
        End Set
    End Property
    Private _MinimumRepeatInterval As New System.Collections.ObjectModel.Collection(Of Integer)

    Friend WriteOnly Property ArtistSelectionMethod() As System.Collections.ObjectModel.Collection(Of ArtistSelectionMethod)
        Set(ByVal value As System.Collections.ObjectModel.Collection(Of ArtistSelectionMethod))
            _ArtistSelectionMethod = value
        End Set
    End Property
    Private _ArtistSelectionMethod As New System.Collections.ObjectModel.Collection(Of ArtistSelectionMethod)

    Friend WriteOnly Property ArtistMinimumRepeatInterval() As System.Collections.ObjectModel.Collection(Of Integer)
        Set(ByVal value As System.Collections.ObjectModel.Collection(Of Integer))
            _ArtistMinimumRepeatInterval = value
        End Set
    End Property
    Private _ArtistMinimumRepeatInterval As New System.Collections.ObjectModel.Collection(Of Integer)


    Friend Function SaveSettings() As Boolean
        Dim writer As Xml.XmlWriter = Nothing
        Dim writeStream As StreamWriter = Nothing
        Dim Index As Integer

        ' A file name with no directory part gives an empty or missing path here, which fails the
        ' Exists check and returns False before any file is touched.
        Dim path As String = System.IO.Path.GetDirectoryName(_FileName)
        If Not System.IO.Directory.Exists(path) Then
            Return False
        End If

        Try
            ' Any existing file is removed first, so after a failure further down the previous
            ' settings are already gone.
            If System.IO.File.Exists(_FileName) Then
                ' Try to delete the existing file.
                IO.File.Delete(_FileName)
            End If

            ' Save a new settings file.
            writeStream = New StreamWriter(_FileName, False, System.Text.Encoding.UTF8)
            ' Indentation and one attribute per line keep the file readable. The declaration takes
            ' its UTF-8 encoding from the StreamWriter.
            Dim xmlwritersetting As New System.Xml.XmlWriterSettings
            xmlwritersetting.Indent = True

            'The XML declaration will contain the encoding specified by the encoding object.
            xmlwritersetting.OmitXmlDeclaration = False

            'Each attribute on a new line
            xmlwritersetting.NewLineOnAttributes = True

            ' The XmlWriter writes into the StreamWriter, so both must be flushed and closed, the
            ' writer first.
            writer = System.Xml.XmlWriter.Create(writeStream, xmlwritersetting)

            '<Comment>
            writer.WriteComment(_Comment)

            '<Categories>
            writer.WriteStartElement("Categories")

            '<Category>
            If _CategoryName.Count > 0 Then

                'Add a node for each Category
                For Index = 0 To _CategoryName.Count - 1

                    ' <Category>
                    writer.WriteStartElement("Category")

                    writer.WriteStartElement("CategoryName")
                    ' Every collection is indexed by the same position. If any collection is
                    ' shorter than the names, Item throws ArgumentOutOfRangeException, the Catch
                    ' returns False, and only the categories written so far stay in the file. A
                    ' Nothing entry throws NullReferenceException, which is also caught.
                    writer.WriteString(_CategoryName.Item(Index).ToString)
                    writer.WriteEndElement()

                    writer.WriteStartElement("Folder")
                    writer.WriteString(_Folder.Item(Index).ToString)
                    writer.WriteEndElement()


                    writer.WriteStartElement("Description")
                    writer.WriteString(_Description.Item(Index).ToString)
                    writer.WriteEndElement()


                    writer.WriteStartElement("TextColor")
                    ' Color.ToString gives text such as "Color [Red]", and stripping "Color" and
                    ' the brackets leaves "Red". A color built from components gives "Color
                    ' [A=255, R=10, G=20, B=30]", which becomes "A=255, R=10, G=20, B=30".
                    writer.WriteString(_TextColor.Item(Index).ToString.Replace("Color", "").Replace("[", "").Replace("]", "").Trim)
                    writer.WriteEndElement()


                    writer.WriteStartElement("IconNumber")
                    ' The property is IconIndex, but the element is named IconNumber.
                    writer.WriteString(_IconIndex.Item(Index).ToString)
                    writer.WriteEndElement()

                    writer.WriteStartElement("FileCount")
                    writer.WriteString(_FileCount.Item(Index).ToString)
                    writer.WriteEndElement()

                    writer.WriteStartElement("AverageTime")
                    writer.WriteString(_AverageTime.Item(Index).ToString)
                    writer.WriteEndElement()

                    writer.WriteStartElement("SelectionMethod")
                    ' An enum's ToString writes the member name rather than its numeric value.
                    writer.WriteString(_SelectionMethod.Item(Index).ToString)
                    writer.WriteEndElement()

                    writer.WriteStartElement("LastSelectedIndex")

                    ' The Count check only guards against an empty collection. A non-empty
                    ' collection shorter than the names still throws on Item.
                    If _LastSelectedIndex.Count > 0 Then writer.WriteString(_LastSelectedIndex.Item(Index).ToString)
                    writer.WriteEndElement()

                    writer.WriteStartElement("MinimumRepeatInterval")
                    writer.WriteString(_MinimumRepeatInterval.Item(Index).ToString)
                    writer.WriteEndElement()

                    writer.WriteStartElement("ArtistSelectionMethod")
                    writer.WriteString(_ArtistSelectionMethod.Item(Index).ToString)
                    writer.WriteEndElement()

                    writer.WriteStartElement("ArtistMinimumRepeatInterval")
                    writer.WriteString(_ArtistMinimumRepeatInterval.Item(Index).ToString)
                    writer.WriteEndElement()

                    ' </Category>
                    writer.WriteEndElement()

                Next
            End If


            ' </Categories>
            writer.WriteEndElement()

            ' Pushes any XML still buffered in the XmlWriter into the StreamWriter before both are
            ' closed.
            writer.Flush()

            ' Finish the document and close the XML file.
            writer.Close()
            writeStream.Close()
            ' Returned only after the whole document has been written and both writers have closed
            ' without error.
            Return True
        Catch ex As IO.FileNotFoundException
            ' FileNotFoundException derives from IOException, so the next Catch would also handle
            ' it. Exception types not listed here, such as UnauthorizedAccessException, propagate
            ' to the caller after the Finally block runs.
            Return False
        Catch ex As IO.IOException
            Return False
        Catch ex As ArgumentNullException
            Return False
        Catch ex As NullReferenceException
            Return False
        Catch ex As InvalidOperationException
            Return False
        Catch ex As ArgumentOutOfRangeException
            Return False
        Finally
            ' Runs on every path, including the successful Return. After success both objects are
            ' already closed, so these calls matter only when an exception left them open.
            If Not IsNothing(writer) Then writer.Close()
            If Not IsNothing(writeStream) Then writeStream.Close()
        End Try

    End Function

End Class
