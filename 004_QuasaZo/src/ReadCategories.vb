' Loads category settings from an XML file into one collection per element name. Set FileName
' first, then call GetCategories. It runs one descendant:: XPath query per element name and
' appends every match in document order. The i-th entries of the collections line up with the i-th
' category only when each category holds each element once. The collections are never cleared, so
' a second call appends after the first call's entries. The properties hand out the collection
' objects themselves, so callers read, and can change, this instance's live data.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer Off

Imports System.Xml
Imports System.IO
Imports System.Xml.XPath
Imports System.Collections.ObjectModel

Class ReadCategories

    ''' <summary>
    ''' Full path of the XML file. GetCategories only reads it, and its directory must exist or
    ''' loading stops at once.
    ''' </summary>
    Private _FileName As String
    ''' <summary>
    ''' This field and the ones below are parallel lists filled only by GetCategories, one entry per
    ''' matching element.
    ''' </summary>
    Private _CategoryName As New Collection(Of String)
    Private _Folder As New Collection(Of String)
    Private _Description As New Collection(Of String)
    Private _TextColor As New Collection(Of Color)
    Private _IconIndex As New Collection(Of Integer)
    Private _FileCount As New Collection(Of Integer)
    Private _AverageTime As New Collection(Of Integer)
    Private _SelectionMethod As New Collection(Of QuasaZo.SelectionMethod)
    Private _LastSelectedIndex As New Collection(Of Integer)
    Private _MinimumRepeatInterval As New Collection(Of Integer)
    Private _ArtistSelectionMethod As New Collection(Of QuasaZo.ArtistSelectionMethod)
    Private _ArtistMinimumRepeatInterval As New Collection(Of Integer)

    Friend WriteOnly Property FileName() As String
        Set(ByVal value As String)
            _FileName = value
        End Set
    End Property

    Friend ReadOnly Property CategoryName() As Collection(Of String)
        Get
            Return _CategoryName
        End Get
    End Property
    Friend ReadOnly Property Folder() As Collection(Of String)
        Get
            Return _Folder
        End Get
    End Property
    Friend ReadOnly Property Description() As Collection(Of String)
        Get
            Return _Description
        End Get
    End Property
    Friend ReadOnly Property TextColor() As Collection(Of Color)
        Get
            Return _TextColor
        End Get
    End Property
    Friend ReadOnly Property IconIndex() As Collection(Of Integer)
        Get
            Return _IconIndex
        End Get
    End Property
    Friend ReadOnly Property FileCount() As Collection(Of Integer)
        Get
            Return _FileCount
        End Get
    End Property
    Friend ReadOnly Property AverageTime() As Collection(Of Integer)
        Get
            Return _AverageTime
        End Get
    End Property
    Friend ReadOnly Property SelectionMethod() As Collection(Of QuasaZo.SelectionMethod)
        Get
            Return _SelectionMethod
        End Get
    End Property
    Friend ReadOnly Property LastSelectedIndex() As Collection(Of Integer)
        Get
            Return _LastSelectedIndex
        End Get
    End Property
    Friend ReadOnly Property MinimumRepeatInterval() As Collection(Of Integer)
        Get
            Return _MinimumRepeatInterval
        End Get
    End Property
    Friend ReadOnly Property ArtistSelectionMethod() As Collection(Of QuasaZo.ArtistSelectionMethod)
        Get
            Return _ArtistSelectionMethod
        End Get
    End Property
    Friend ReadOnly Property ArtistMinimumRepeatInterval() As Collection(Of Integer)
        Get
            Return _ArtistMinimumRepeatInterval
        End Get
    End Property
    Friend Function GetCategories() As Boolean

        ' For a path with no directory part this yields an empty string, and Directory.Exists then
        ' returns False, so the method returns False without reading.
        Dim categoryFolder As String = Path.GetDirectoryName(_FileName)

        If Not System.IO.Directory.Exists(categoryFolder) Then Return False

        Dim Iterator As XPathNodeIterator
        Dim Expression As String
        Dim Result As Boolean

        'Get the XML document and attempt to load it.
        '_FileName holds the name/path of the file expected. 

        Try
            ' Loads the whole file at once. A missing file or malformed XML throws here and ends
            ' in the matching Catch below with False.
            Dim cXMLDoc As New XPath.XPathDocument(_FileName)
            Dim cXmlNav As XPathNavigator = cXMLDoc.CreateNavigator()

            ' Selected from the root navigator, descendant:: matches these elements at any depth,
            ' not only under one parent.
            Expression = "descendant::CategoryName"
            Iterator = cXmlNav.Select(Expression)
            Do While Iterator.MoveNext()
                _CategoryName.Add(Iterator.Current.Value)
            Loop
            Expression = "descendant::Folder"
            Iterator = cXmlNav.Select(Expression)
            Do While Iterator.MoveNext()
                _Folder.Add(Iterator.Current.Value)
            Loop

            Expression = "descendant::Description"
            Iterator = cXmlNav.Select(Expression)
            Do While Iterator.MoveNext()
                _Description.Add(Iterator.Current.Value)
            Loop

            Expression = "descendant::TextColor"
            Iterator = cXmlNav.Select(Expression)
            Do While Iterator.MoveNext()
                Dim StrColor As String = Iterator.Current.Value
                ' Handles text such as "A=255, R=0, G=128, B=0". Stripping '=', 'A', 'R', 'G' and
                ' 'B' leaves "255, 0, 128, 0", and the split gives alpha 255, red 0, green 128,
                ' blue 0 in FromArgb's order. Non-numeric parts throw InvalidCastException, which
                ' is caught below.
                If Not String.IsNullOrEmpty(StrColor) And StrColor.Contains(",") Then
                    StrColor = StrColor.Replace("=", "").Replace("A", "").Replace("R", "").Replace("G", "").Replace("B", "")
                    Dim StringParts() As String = Split(StrColor, ",")

                    _TextColor.Add(Color.FromArgb(CInt(StringParts(0)), CInt(StringParts(1)), CInt(StringParts(2)), CInt(StringParts(3))))

                    'we need to fix up the text color
                ElseIf StrColor.Contains("Color") And StrColor.Contains("[") Then

                    _TextColor.Add(Color.FromName(StrColor.Replace("Color", "").Replace("[", "").Replace("]", "").Trim()))
                ElseIf Not String.IsNullOrEmpty(StrColor) Then
                    ' Plain color names, such as "Red", go straight to Color.FromName.
                    _TextColor.Add(Color.FromName(StrColor))
                Else
                    ' An empty element still adds an entry, so the colors keep the same count as
                    ' the TextColor elements.
                    _TextColor.Add(Color.Black)
                End If
            Loop

            Expression = "descendant::IconNumber"
            Iterator = cXmlNav.Select(Expression)
            Do While Iterator.MoveNext()
                ' Empty or non-numeric text makes CInt throw InvalidCastException, which ends the
                ' whole load with False.
                _IconIndex.Add(CInt(Iterator.Current.Value))
            Loop

            Expression = "descendant::FileCount"
            Iterator = cXmlNav.Select(Expression)
            Do While Iterator.MoveNext()
                _FileCount.Add(CInt(Iterator.Current.Value))
            Loop

            Expression = "descendant::AverageTime"
            Iterator = cXmlNav.Select(Expression)
            Do While Iterator.MoveNext()
                _AverageTime.Add(CInt(Iterator.Current.Value))
            Loop

            Expression = "descendant::SelectionMethod"
            Iterator = cXmlNav.Select(Expression)

            Do While Iterator.MoveNext()
                ' Option Compare Text makes these matches ignore case, so "random" maps to Random.
                ' Any other text, including empty, becomes None, so each element adds exactly one
                ' entry.
                Select Case Iterator.Current.Value
                    Case "None"
                        _SelectionMethod.Add(QuasaZo.SelectionMethod.None)
                    Case "Sequential"
                        _SelectionMethod.Add(QuasaZo.SelectionMethod.Sequential)
                    Case "Random"
                        _SelectionMethod.Add(QuasaZo.SelectionMethod.Random)
                    Case "NoRepeat"
                        _SelectionMethod.Add(QuasaZo.SelectionMethod.NoRepeat)
                    Case "Special"
                        _SelectionMethod.Add(QuasaZo.SelectionMethod.Special)
                    Case Else
                        _SelectionMethod.Add(QuasaZo.SelectionMethod.None)
                End Select
            Loop

            Expression = "descendant::LastSelectedIndex"
            Iterator = cXmlNav.Select(Expression)
            Do While Iterator.MoveNext()
                ' Empty elements add nothing here, so this collection can end up shorter than
                ' CategoryName, and its indexes then stop lining up with the other lists.
                If Not String.IsNullOrEmpty(Iterator.Current.Value) Then
                    _LastSelectedIndex.Add(CInt(Iterator.Current.Value))
                End If
            Loop


            Expression = "descendant::MinimumRepeatInterval"
            Iterator = cXmlNav.Select(Expression)
            Do While Iterator.MoveNext()
                _MinimumRepeatInterval.Add(CInt(Iterator.Current.Value))
            Loop

            Expression = "descendant::ArtistSelectionMethod"
            Iterator = cXmlNav.Select(Expression)

            Do While Iterator.MoveNext()
                ' As with SelectionMethod, matching ignores case, and any unlisted text falls back
                ' to None.
                Select Case Iterator.Current.Value
                    Case "None"
                        _ArtistSelectionMethod.Add(QuasaZo.ArtistSelectionMethod.None)
                    Case "MinimizeRepeats"
                        _ArtistSelectionMethod.Add(QuasaZo.ArtistSelectionMethod.MinimizeRepeats)
                    Case Else
                        _ArtistSelectionMethod.Add(QuasaZo.ArtistSelectionMethod.None)
                End Select
            Loop

            Expression = "descendant::ArtistMinimumRepeatInterval"
            Iterator = cXmlNav.Select(Expression)
            Do While Iterator.MoveNext()
                _ArtistMinimumRepeatInterval.Add(CInt(Iterator.Current.Value))
            Loop

            ' Reached only after every query succeeds.
            Result = True

        Catch FNFex As FileNotFoundException

            ' In each failure case the entries added before the exception stay in the collections;
            ' only the return value reports the failure.
            Result = False

        Catch IOex As IOException

            Result = False

        Catch XPex As XPathException

            Result = False

        Catch XMLex As XmlException

            Result = False

        Catch InvCastEx As InvalidCastException

            Result = False

        End Try

        ' True means every element was parsed. False covers a missing folder, an unreadable file,
        ' bad XML, or a value that would not convert.
        Return Result

    End Function
End Class
