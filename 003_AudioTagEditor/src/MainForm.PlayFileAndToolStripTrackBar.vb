' Plays the file of the focused list item, either through PlaySoundFile or PlaySoundFileEnding,
' and reloads the list for the last selected folder; ToolStripTrackBar hosts a TrackBar in tool
' strips and status strips. Both play routines take the path from the FullName subitem and quietly
' ignore a NullReferenceException, as when no item is focused. The track bar wrapper passes the
' inner control's ValueChanged on through its own event, which is hooked and unhooked along with
' the hosted control.
Option Explicit On
Option Strict On

Imports DirectoryTreeview.DirectoryTreeview
Imports System.ComponentModel
Imports System.Windows.Forms.Design


Partial Public Class MainForm
    Inherits Form

#Region "Constants and EnumerationsMainForm.vb"

    Private Enum _ItemType
        CDRom
        Fixed
        Ram
        Network
        Floppy
        USB
        WindowsDrive
        ClosedFolder
        OpenFolder
        MusicFolder
        NormalFile
        SoundFile
    End Enum

#End Region

#Region "Variables MainForm.vb"

#Region "Current ListView, SubItems and TreeView Item Indexes"

    ''' <summary>
    ''' Members count from zero in column order, so FullName is 17 and is used as the subitem index
    ''' that holds each row's full path.
    ''' </summary>
    Private Enum _SubItem
        FileName
        Size
        FileType
        DateModified
        Art
        Artist
        Title
        Duration
        Album
        Track
        Year
        Genre
        Comment
        AudioFormat
        BitRate
        Frequency
        Tags
        FullName
    End Enum

#End Region

#End Region

#Region "PlayFile MainForm.vb"

    Private Sub PlayFile()
        Try
            ' With no focused item FocusedItem is Nothing, so this throws and the empty Catch
            ' below ends the call without a message.
            Dim tmpFilePath As String = Me.ListViewObjects.FocusedItem.SubItems(_SubItem.FullName).Text
            If PlaySoundFile(tmpFilePath) = False Then
                MessageBox.Show("Unable to Play File: " & vbNewLine & tmpFilePath, g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch ex As NullReferenceException
        End Try
    End Sub

#End Region

#Region "PlayEnding MainForm.vb"

    Private Sub PlayEnding()
        Try
            Dim tmpFilePath As String = Me.ListViewObjects.FocusedItem.SubItems(_SubItem.FullName).Text
            If PlaySoundFileEnding(tmpFilePath) = False Then
                MessageBox.Show("Unable to Play File: " & vbNewLine & tmpFilePath, g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch ex As NullReferenceException
        End Try
    End Sub

#End Region

#Region "RefreshListView MainForm.vb"

    Private Sub RefreshListView()
        If IO.Directory.Exists(_LastSelectedFolder) = True Then
            ' The list is cleared first so that the tree view refresh and GetFiles fill an empty
            ' list.
            ListViewObjects.Items.Clear()

            TreeViewFolders.RefreshListView(_LastSelectedFolder)

            ' Files are read only in details view and only for paths without "::". Other paths get
            ' just the tree view refresh.
            If _LastSelectedFolder.Contains("::") = False And _View = ViewType.Details Then
                GetFiles(_LastSelectedFolder)
            End If
        End If
    End Sub

#End Region

End Class

#Region "Volume Slider"

<DesignerCategory("code"), _
ToolStripItemDesignerAvailability(ToolStripItemDesignerAvailability.ToolStrip Or ToolStripItemDesignerAvailability.StatusStrip)> _
Public Class ToolStripTrackBar
    Inherits ToolStripControlHost
    Public Sub New()
        ' The control must exist before the base constructor runs, so it comes from a Shared
        ' factory, since the MyBase.New argument cannot use instance members.
        MyBase.New(CreateControlInstance())
    End Sub

    ' Add any properties, methods, etc. you want to expose in the 
    ' designer, and implement them in terms of the TrackBar property.
    Public ReadOnly Property TrackBar() As TrackBar
        Get
            Return DirectCast(Me.Control, TrackBar)
        End Get
    End Property

    Private Shared Function CreateControlInstance() As Control
        Dim t As New TrackBar()

        ' AutoSize is turned off so the fixed height of 16 is kept, matching DefaultSize. Maximum
        ' 100 matches the DefaultValue on the Maximum property.
        t.AutoSize = False
        t.Height = 16

        t.TickStyle = TickStyle.None

        t.Maximum = 100

        t.Anchor = (AnchorStyles.Left Or AnchorStyles.Right)

        Return t
    End Function

    <DefaultValue(0)> _
    Public Property Value() As Integer
        Get
            Return TrackBar.Value
        End Get
        Set(ByVal value As Integer)
            ' Out-of-range values are dropped instead of reaching TrackBar.Value, which would
            ' throw. With Maximum 100, setting 150 leaves the value unchanged.
            If (value <= TrackBar.Maximum) And (value >= TrackBar.Minimum) Then
                TrackBar.Value = value
            End If
        End Set
    End Property

    <DefaultValue(100)> _
    Public Property Maximum() As Integer
        Get
            Return TrackBar.Maximum
        End Get
        Set(ByVal value As Integer)
            TrackBar.Maximum = value
        End Set
    End Property

    ''' <summary>
    ''' The handler is attached here and detached in OnUnsubscribeControlEvents, so it follows
    ''' whichever control is hosted.
    ''' </summary>
    Protected Overrides Sub OnSubscribeControlEvents(ByVal myControl As Control)
        ' Call the base so the base events are connected.
        MyBase.OnSubscribeControlEvents(myControl)

        ' Cast myControl to a type of TrackBar.
        Dim trackBarControl As TrackBar = DirectCast(myControl, TrackBar)

        ' Add any events that need to be handled.
        AddHandler trackBarControl.ValueChanged, AddressOf trackBar_ValueChanged
    End Sub

    Protected Overrides Sub OnUnsubscribeControlEvents(ByVal myControl As Control)
        ' Call the base method so the basic events are unsubscribed.
        MyBase.OnUnsubscribeControlEvents(myControl)

        ' Cast myControl to a type of TrackBar.
        Dim trackBarControl As TrackBar = DirectCast(myControl, TrackBar)

        ' Remove any events that need to be unhooked.
        RemoveHandler trackBarControl.ValueChanged, AddressOf trackBar_ValueChanged
    End Sub

    ' Declare the ValueChanged event.
    Public Shadows Event ValueChanged(ByVal sender As Object, ByVal e As EventArgs)

    ' Raise the ValueChanged event.
    Public Sub trackBar_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The sender passed on is the inner TrackBar, not this ToolStripTrackBar.
        RaiseEvent ValueChanged(sender, e)
    End Sub


    ''' <summary>
    ''' The height of 16 matches the height set on the TrackBar in CreateControlInstance.
    ''' </summary>
    Protected Overrides ReadOnly Property DefaultSize() As Size
        Get
            Return New Size(400, 16)
        End Get
    End Property
End Class

#End Region
