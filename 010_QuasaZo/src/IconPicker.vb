' Loads every icon from a library file into the large and small image lists and shows one list
' view item per image, with the item's number as its text. Setting LibraryPath to an existing file
' runs the extraction and then rebuilds the items. Changing ViewType rebuilds the items from the
' images already extracted, without reading the file again. Selecting an item stores its index for
' IconIndex and raises IconSelected. Initialize runs from the constructor after
' InitializeComponent and repeats the load when a path is already set.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.IO

Public Class IconPicker

#Region " Declarations and Immediate Methods "

    ''' <summary>
    ''' Only a selection updates this, not a deselection, so it keeps the last selected index and
    ''' starts at 0.
    ''' </summary>
    Private _SelectedItemIndex As Integer
    Private _LibraryPath As String
    ''' <summary>
    ''' Left unset, this is 0, which is View.LargeIcon, so the large image list is used.
    ''' </summary>
    Private _ViewType As View
    Public Event IconSelected As EventHandler(Of IconPickerEventArgs)

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Initialize()
    End Sub

#End Region

#Region " Properties "

    Public Property LibraryPath() As String
        Get
            Return _LibraryPath
        End Get
        Set(ByVal value As String)
            _LibraryPath = value
            ' If the file is missing, the new path is still stored, but the images and items from
            ' the previous library stay shown.
            If File.Exists(_LibraryPath) Then
                ListViewIcons.View = _ViewType
                Call AddIconsToImageLists()
                Call PopulateListView()
            End If
        End Set
    End Property

    Public ReadOnly Property IconIndex() As Integer
        Get
            Return _SelectedItemIndex
        End Get
    End Property

    Public Property ViewType() As View
        Get
            Return _ViewType
        End Get
        Set(ByVal value As View)
            _ViewType = value
            ' The view is switched inside PopulateListView, so the new view takes effect even when
            ' no library is loaded.
            Call PopulateListView()
        End Set
    End Property

#End Region

#Region " Public Methods "

    Public Sub Initialize()
        ListViewIcons.Items.Clear()
        ' File.Exists returns False for Nothing, so during construction, before any path is set,
        ' this block is skipped.
        If File.Exists(_LibraryPath) Then
            Call AddIconsToImageLists()
            ListViewIcons.View = _ViewType
            Call PopulateListView()
        End If
    End Sub

#End Region

#Region " Events and Supporting Methods "

    Private Sub ListViewIcons_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewIcons.ItemSelectionChanged
        If e.IsSelected Then
            _SelectedItemIndex = e.ItemIndex
            RaiseEvent IconSelected(Me, New IconPickerEventArgs(e.Item, e.ItemIndex, e.IsSelected))
        End If
    End Sub

    Private Sub AddIconsToImageLists()
        Dim IconLargeHandle As IntPtr
        Dim IconSmallHandle As IntPtr
        Dim IconLargeImage As Image
        Dim IconSmallImage As Image
        Dim intReturn As Integer
        Dim iCount As Integer
        Dim LargeIcon, SmallIcon As Icon

        ' Any exception, including a DestroyIcon failure, ends the extraction silently and keeps
        ' the images added so far.
        Try
            ImageListLargeIcons.Images.Clear()
            ImageListSmallIcons.Images.Clear()
            'Determine the Icons in the resource
            intReturn = ExtractIconEx(_LibraryPath, -1, IntPtr.Zero, IntPtr.Zero, 0)

            'Extract the Icons and add them to the ImageList
            If intReturn > 0 Then
                ' Icons are read one index at a time, from 0 up to the count reported by the call
                ' above.
                For iCount = 0 To intReturn - 1
                    'exctract the next icon from the dll and 
                    'get pointers to the icon image
                    If ExtractIconEx(_LibraryPath, iCount, IconLargeHandle, IconSmallHandle, 1) > 0 Then
                        'Add to bitmap to ImageList if Icon was extracted
                        'Do the same with the small image
                        'we have to release the memory by calling the
                        'function DestroyIcon in the Win32 API
                        If Not IconLargeHandle.Equals(IntPtr.Zero) Then
                            LargeIcon = Icon.FromHandle(IconLargeHandle)
                            IconLargeImage = LargeIcon.ToBitmap()
                            ImageListLargeIcons.Images.Add(IconLargeImage)
                            ' Lets the form process pending messages between icons, so it can
                            ' repaint while a large library is read.
                            Application.DoEvents()
                            ' ToBitmap has already made a separate bitmap, so the native handle
                            ' can be released here.
                            If DestroyIcon(IconLargeHandle) = 0 Then
                                Throw New ArgumentException("DestroyIcon Failed")
                            End If
                        End If
                        If Not IconSmallHandle.Equals(IntPtr.Zero) Then
                            SmallIcon = Icon.FromHandle(IconSmallHandle)
                            IconSmallImage = SmallIcon.ToBitmap()
                            ImageListSmallIcons.Images.Add(IconSmallImage)
                            Application.DoEvents()
                            If DestroyIcon(IconSmallHandle) = 0 Then
                                Throw New ArgumentException("DestroyIcon Failed")
                            End If
                        End If
                    End If
                Next
            End If
        Catch
            'couldn't extract icons...
        End Try
    End Sub

    Private Sub PopulateListView()
        Dim iCount As Integer

        'add the images to the ListView
        'clear existing items
        ListViewIcons.Items.Clear()
        ' Set again here so the checks below read the current _ViewType.
        ListViewIcons.View = _ViewType
        Try
            'if the view is either small icons or list we have to use the SmallIcons ImageList
            If (ListViewIcons.View = View.Details) Or (ListViewIcons.View = View.List) _
                            Or (ListViewIcons.View = View.SmallIcon) Then
                If ImageListSmallIcons.Images.Count > 0 Then
                    For iCount = 0 To ImageListSmallIcons.Images.Count - 1
                        ListViewIcons.Items.Add(iCount.ToString, iCount)
                    Next
                End If
            Else
                'otherwise we use the LargeIcons ImageList
                If (ListViewIcons.View = View.LargeIcon) Or (ListViewIcons.View = View.Tile) Then
                    If ImageListLargeIcons.Images.Count > 0 Then
                        For iCount = 0 To ImageListLargeIcons.Images.Count - 1
                            ListViewIcons.Items.Add(iCount.ToString, iCount)
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            ' On any failure, no partial item list is left behind.
            ListViewIcons.Items.Clear()
        End Try
    End Sub

#End Region

End Class
