' Stand-in for the Virtual.FreeDB client used by CDRipperEncoder (006). The CD database is a server
' that can't be had here, so the stand-in answers its commands from a local folder laid out like an
' xmcd database: <site>/<category>/<discid>, one xmcd entry per file. The site address (the
' MainFreeDBSiteAddress setting) names that folder, absolute or relative to the program's folder;
' an optional "sites" file in it lists other site addresses, one a line. Answers use CDDB codes.
Imports System.Text

Namespace Virtual.FreeDB

    Public Class Site
        Private ReadOnly _address As String

        Public Sub New(address As String)
            _address = address
        End Sub

        Public Function GetUrl() As String
            Return _address
        End Function

        Public Overrides Function ToString() As String
            Return _address
        End Function
    End Class

    Public Interface ISiteEnumerator
        ReadOnly Property Current As Site
        Function MoveNext() As Boolean
        Sub Reset()
    End Interface

    Public Class SiteCollection
        Private ReadOnly _sites As New List(Of Site)

        Public Sub Add(site As Site)
            _sites.Add(site)
        End Sub

        Public Function GetEnumerator() As ISiteEnumerator
            Return New SiteEnumerator(_sites)
        End Function

        Private Class SiteEnumerator
            Implements ISiteEnumerator
            Private ReadOnly _sites As List(Of Site)
            Private _index As Integer = -1

            Public Sub New(sites As List(Of Site))
                _sites = sites
            End Sub

            Public ReadOnly Property Current As Site Implements ISiteEnumerator.Current
                Get
                    Return _sites(_index)
                End Get
            End Property

            Public Function MoveNext() As Boolean Implements ISiteEnumerator.MoveNext
                _index += 1
                Return _index < _sites.Count
            End Function

            Public Sub Reset() Implements ISiteEnumerator.Reset
                _index = -1
            End Sub
        End Class
    End Class

    Public Class Track
        Public Property Title As String = ""
        Public Property ExtendedData As String = ""
    End Class

    ''' <summary>One disc's xmcd entry.</summary>
    Public Class CDEntry
        Public Property Discid As String = ""
        Public Property Artist As String = ""
        Public Property Title As String = ""
        Public Property Year As String = ""
        Public Property Genre As String = ""
        Public Property ExtendedData As String = ""
        Public ReadOnly Property Tracks As New List(Of Track)

        Public ReadOnly Property NumberOfTracks As Integer
            Get
                Return Tracks.Count
            End Get
        End Property

        ''' <summary>Reads an xmcd file: KEY=value lines, repeated keys continue the value, # lines are comments.</summary>
        Friend Shared Function Parse(path As String) As CDEntry
            Dim values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each line In File.ReadAllLines(path, Encoding.UTF8)
                Dim equals = line.IndexOf("="c)
                If line.StartsWith("#") OrElse equals < 1 Then Continue For
                Dim key = line.Substring(0, equals).Trim()
                Dim value As String = Nothing
                values.TryGetValue(key, value)
                values(key) = value & line.Substring(equals + 1).Replace("\n", vbCrLf).Replace("\t", vbTab).Replace("\\", "\")
            Next
            Dim text = Function(key As String) If(values.ContainsKey(key), values(key), "")
            Dim entry As New CDEntry With {.Discid = text("DISCID"), .Year = text("DYEAR"), .Genre = text("DGENRE"), .ExtendedData = text("EXTD")}
            Dim disc = text("DTITLE")
            Dim slash = disc.IndexOf(" / ")
            entry.Artist = If(slash < 0, disc, disc.Substring(0, slash))
            entry.Title = If(slash < 0, disc, disc.Substring(slash + 3))
            Dim n = 0
            While values.ContainsKey("TTITLE" & n)
                entry.Tracks.Add(New Track With {.Title = text("TTITLE" & n), .ExtendedData = text("EXTT" & n)})
                n += 1
            End While
            Return entry
        End Function
    End Class

    Public Class QueryResult
        Public Property Category As String
        Public Property Discid As String
        Public Property Artist As String
        Public Property Title As String

        Public Overrides Function ToString() As String
            Return Artist & " / " & Title & " (" & Category & ", " & Discid & ")"
        End Function
    End Class

    Public Class QueryResultCollection
        Inherits List(Of QueryResult)
    End Class

    Public Class FreeDBHelper
        Public Property UserName As String
        Public Property Hostname As String
        Public Property ClientName As String
        Public Property Version As String
        Public Property MainSite As Site
        Public Property CurrentSite As Site

        Public Sub SetDefaultSiteAddress(address As String)
            MainSite = New Site(address)
        End Sub

        ''' <summary>The folder of a site, or an exception like an unreachable server's.</summary>
        Private Function SiteFolder(site As Site) As String
            Dim folder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, site.GetUrl())
            If Not Directory.Exists(folder) Then Throw New IOException("The FreeDB site " & site.GetUrl() & " cannot be reached.")
            Return folder
        End Function

        ''' <summary>The "sites" command: the main site and the addresses listed in its "sites" file.</summary>
        Public Function GetSites(protocol As String, ByRef sites As SiteCollection) As String
            Dim list = Path.Combine(SiteFolder(MainSite), "sites")
            sites = New SiteCollection()
            sites.Add(MainSite)
            If File.Exists(list) Then
                For Each address In File.ReadAllLines(list)
                    If address.Trim() <> "" Then sites.Add(New Site(address.Trim()))
                Next
            End If
            Return "210"
        End Function

        ''' <summary>
        ''' The "query" command for a CDDB query string (disc id first): 200 and the match, 210 and
        ''' every match when the disc id stands in several categories, 202 when none has it.
        ''' </summary>
        Public Function Query(cddbQuery As String, ByRef result As QueryResult, ByRef results As QueryResultCollection) As String
            Dim discId = cddbQuery.Trim().Split(" "c)(0).ToLowerInvariant()
            results = New QueryResultCollection()
            Dim categories = Directory.GetDirectories(SiteFolder(If(CurrentSite, MainSite)))
            Array.Sort(categories, StringComparer.Ordinal)
            For Each category In categories
                Dim entryFile = Path.Combine(category, discId)
                If File.Exists(entryFile) Then
                    Dim entry = CDEntry.Parse(entryFile)
                    results.Add(New QueryResult With {.Category = Path.GetFileName(category), .Discid = discId, .Artist = entry.Artist, .Title = entry.Title})
                End If
            Next
            result = If(results.Count > 0, results(0), Nothing)
            Select Case results.Count
                Case 0 : Return "202"
                Case 1 : Return "200"
                Case Else : Return "210"
            End Select
        End Function

        ''' <summary>The "read" command: 210 and the entry, or 401 when the site has no such entry.</summary>
        Public Function Read(result As QueryResult, ByRef entry As CDEntry) As String
            Dim entryFile = Path.Combine(SiteFolder(If(CurrentSite, MainSite)), result.Category, result.Discid)
            If Not File.Exists(entryFile) Then Return "401"
            entry = CDEntry.Parse(entryFile)
            Return "210"
        End Function

        Public Function ReturnResponseCodeDescription(code As String) As String
            Select Case code
                Case "200" : Return "Found exact match"
                Case "202" : Return "No match found"
                Case "210" : Return "Found exact matches, list follows"
                Case "211" : Return "Found inexact matches, list follows"
                Case "401" : Return "Specified CDDB entry not found"
                Case "402" : Return "Server error"
                Case "403" : Return "Database entry is corrupt"
                Case "409" : Return "No handshake"
                Case Else : Return "Unknown response code"
            End Select
        End Function
    End Class

End Namespace
