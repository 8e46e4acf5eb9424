' Stand-in for the Windows shell calls the suite makes: shell32 ExtractIconEx and SHFormatDrive,
' user32 DestroyIcon and GetWindowDC, shlwapi PathCompactPathEx and PathCompactPath. Those DLLs
' can't be had here. Icons are read from the icon groups of a Windows resource DLL (such as
' CategoryIcons.dll) and handed out as handles made with Bitmap.GetHicon; there is no drive to
' format.

Imports System.Runtime.InteropServices
Imports System.Text

Public Module ShellCalls

    ''' <summary>
    ''' Index -1 returns the number of icon groups in the file. Otherwise nIcons groups from
    ''' nIconIndex on give a 32x32 and a 16x16 handle each; the return is the number extracted.
    ''' </summary>
    Public Function ExtractIconEx(ByVal lpszFile As String, ByVal nIconIndex As Integer, ByRef phiconLarge As IntPtr, ByRef phiconSmall As IntPtr, ByVal nIcons As Integer) As Integer
        Dim groups As List(Of Dictionary(Of Integer, Byte())) = ReadIconGroups(lpszFile)
        If nIconIndex = -1 Then Return groups.Count
        If nIcons < 1 OrElse nIconIndex < 0 OrElse nIconIndex >= groups.Count Then Return 0
        phiconLarge = IconHandle(groups(nIconIndex), 32)
        phiconSmall = IconHandle(groups(nIconIndex), 16)
        Return 1
    End Function

    ''' <summary>Frees a handle from ExtractIconEx or Bitmap.GetHicon; non-zero on success.</summary>
    Public Function DestroyIcon(ByVal hIcon As IntPtr) As Integer
        If hIcon = IntPtr.Zero Then Return 0
        Return If(GdipDisposeImage(hIcon) = 0, 1, 0)
    End Function

    ''' <summary>The window stands for its own device context, so PathCompactPath can use its font.</summary>
    Public Function GetWindowDC(ByVal hWnd As IntPtr) As IntPtr
        Return hWnd
    End Function

    ''' <summary>Shortens pszSrc with an ellipsis to cchMax characters, the terminating null included.</summary>
    Public Function PathCompactPathEx(ByVal pszOut As StringBuilder, ByVal pszSrc As String, ByVal cchMax As Integer, ByVal dwFlags As Integer) As Boolean
        pszOut.Length = 0
        pszOut.Append(Compact(pszSrc, cchMax - 1))
        Return True
    End Function

    ''' <summary>Shortens the path in place until it fits dx pixels in the font of the window behind hDC.</summary>
    Public Function PathCompactPath(ByVal hDC As IntPtr, ByVal lpszPath As StringBuilder, ByVal dx As Integer) As Boolean
        Dim window As Control = Control.FromHandle(hDC)
        Dim font As Font = If(window Is Nothing, SystemFonts.DefaultFont, window.Font)
        Dim path As String = lpszPath.ToString()
        Dim shortened As String = path
        Dim length As Integer = path.Length
        Do While length > 0 AndAlso TextRenderer.MeasureText(shortened, font).Width > dx
            length -= 1
            shortened = Compact(path, length)
        Loop
        lpszPath.Length = 0
        lpszPath.Append(shortened)
        Return True
    End Function

    ''' <summary>No drive can be formatted here: SHFMT_NOFORMAT.</summary>
    Public Function SHFormatDrive(ByVal hwnd As IntPtr, ByVal drive As Integer, ByVal fmtID As Integer, ByVal options As Integer) As Integer
        Return -3
    End Function

    ' Keeps the start and the file name: "C:\Music\...\Song.mp3"; a name too long alone is cut.
    Private Function Compact(ByVal path As String, ByVal maxLength As Integer) As String
        If path.Length <= maxLength Then Return path
        If maxLength <= 3 Then Return "...".Substring(0, Math.Max(maxLength, 0))
        Dim nameStart As Integer = path.LastIndexOfAny(New Char() {"\"c, "/"c})
        Dim tail As String = path.Substring(nameStart + 1)
        If nameStart >= 0 AndAlso tail.Length + 4 <= maxLength Then
            Return path.Substring(0, maxLength - 4 - tail.Length) & "..." & path.Substring(nameStart)
        End If
        Return tail.Substring(0, Math.Min(tail.Length, maxLength - 3)) & "..."
    End Function

    ' Each icon group (RT_GROUP_ICON, in resource order) as its images (RT_ICON data) by width.
    Private Function ReadIconGroups(ByVal fileName As String) As List(Of Dictionary(Of Integer, Byte()))
        Dim groups As New List(Of Dictionary(Of Integer, Byte()))
        If Not File.Exists(fileName) Then Return groups
        Dim pe As Byte() = File.ReadAllBytes(fileName)
        If pe.Length < 64 OrElse BitConverter.ToUInt16(pe, 0) <> &H5A4D Then Return groups
        Dim header As Integer = BitConverter.ToInt32(pe, &H3C)
        Dim sectionCount As Integer = BitConverter.ToUInt16(pe, header + 6)
        Dim optionalSize As Integer = BitConverter.ToUInt16(pe, header + 20)
        Dim rvaCountAt As Integer = header + 24 + If(BitConverter.ToUInt16(pe, header + 24) = &H20B, 108, 92)
        Dim rsrcRva As Integer = BitConverter.ToInt32(pe, rvaCountAt + 4 + 2 * 8)
        Dim rsrcOffset As Integer = -1, rsrcDelta As Integer = 0
        For s As Integer = 0 To sectionCount - 1
            Dim at As Integer = header + 24 + optionalSize + s * 40
            Dim va As Integer = BitConverter.ToInt32(pe, at + 12)
            If rsrcRva >= va AndAlso rsrcRva < va + BitConverter.ToInt32(pe, at + 16) Then
                rsrcDelta = BitConverter.ToInt32(pe, at + 20) - va
                rsrcOffset = rsrcRva + rsrcDelta
            End If
        Next
        If rsrcRva = 0 OrElse rsrcOffset < 0 Then Return groups

        Dim images As New Dictionary(Of Integer, Byte())
        For Each entry As KeyValuePair(Of Integer, Byte()) In ReadResources(pe, rsrcOffset, rsrcDelta, 3)
            images(entry.Key) = entry.Value
        Next
        For Each entry As KeyValuePair(Of Integer, Byte()) In ReadResources(pe, rsrcOffset, rsrcDelta, 14)
            Dim group As New Dictionary(Of Integer, Byte())
            Dim dir As Byte() = entry.Value
            For i As Integer = 0 To BitConverter.ToUInt16(dir, 4) - 1
                Dim width As Integer = If(dir(6 + i * 14) = 0, 256, CInt(dir(6 + i * 14)))
                Dim id As Integer = BitConverter.ToUInt16(dir, 6 + i * 14 + 12)
                If images.ContainsKey(id) AndAlso Not group.ContainsKey(width) Then group(width) = images(id)
            Next
            If group.Count > 0 Then groups.Add(group)
        Next
        Return groups
    End Function

    ' The resources of one type: type, then name, then language directory, first language taken.
    Private Iterator Function ReadResources(ByVal pe As Byte(), ByVal root As Integer, ByVal delta As Integer, ByVal type As Integer) As IEnumerable(Of KeyValuePair(Of Integer, Byte()))
        For Each typeEntry As Integer() In DirectoryEntries(pe, root, root)
            If typeEntry(0) <> type Then Continue For
            For Each nameEntry As Integer() In DirectoryEntries(pe, root, root + typeEntry(1))
                Dim language As Integer() = DirectoryEntries(pe, root, root + nameEntry(1))(0)
                Dim dataEntry As Integer = root + language(1)
                Dim data(BitConverter.ToInt32(pe, dataEntry + 4) - 1) As Byte
                Array.Copy(pe, BitConverter.ToInt32(pe, dataEntry) + delta, data, 0, data.Length)
                Yield New KeyValuePair(Of Integer, Byte())(nameEntry(0), data)
            Next
        Next
    End Function

    ' {id, offset from the resource section start} for each entry of the directory at "at".
    Private Function DirectoryEntries(ByVal pe As Byte(), ByVal root As Integer, ByVal at As Integer) As List(Of Integer())
        Dim entries As New List(Of Integer())
        Dim count As Integer = BitConverter.ToUInt16(pe, at + 12) + BitConverter.ToUInt16(pe, at + 14)
        For i As Integer = 0 To count - 1
            Dim e As Integer = at + 16 + i * 8
            entries.Add(New Integer() {BitConverter.ToInt32(pe, e) And &HFFFF, BitConverter.ToInt32(pe, e + 4) And &H7FFFFFFF})
        Next
        Return entries
    End Function

    ' The group's image nearest to size, drawn at size x size, as a handle.
    Private Function IconHandle(ByVal group As Dictionary(Of Integer, Byte()), ByVal size As Integer) As IntPtr
        Dim best As Integer = -1
        For Each width As Integer In group.Keys
            If best = -1 OrElse Math.Abs(width - size) < Math.Abs(best - size) Then best = width
        Next
        Dim data As Byte() = group(best)
        ' An icon file holding this one image: ICONDIR, one ICONDIRENTRY, the image.
        Dim ico As New MemoryStream()
        Dim w As New BinaryWriter(ico)
        w.Write(CUShort(0)) : w.Write(CUShort(1)) : w.Write(CUShort(1))
        w.Write(CByte(best And &HFF)) : w.Write(CByte(best And &HFF)) : w.Write(CByte(0)) : w.Write(CByte(0))
        w.Write(CUShort(1)) : w.Write(CUShort(32)) : w.Write(data.Length) : w.Write(22)
        w.Write(data)
        ico.Position = 0
        Using source As New Icon(ico), image As New Bitmap(size, size)
            Using g As Graphics = Graphics.FromImage(image)
                g.DrawImage(source.ToBitmap(), 0, 0, size, size)
            End Using
            Return image.GetHicon()
        End Using
    End Function

    <DllImport("gdiplus.dll")>
    Private Function GdipDisposeImage(ByVal image As IntPtr) As Integer
    End Function

End Module
