' A modal form for choosing a FreeDB server and editing the user and host names. The constructor
' copies the helper's user name, host name and current site into fields and text boxes, then
' requests the HTTP site list. Only a "210" reply fills the combo box through PopulateCombo; other
' replies and exceptions are reported in message boxes. The OK handler copies the combo selection
' and text boxes back into the fields and closes with DialogResult.OK, and callers read the
' results through the three public properties.
Imports Virtual.FreeDB
Public Class SelectServerDialog

    ''' <summary>
    ''' Passed to GetSites in the constructor and enumerated by PopulateCombo; nothing else in this
    ''' class assigns it.
    ''' </summary>
    Private _Sites As SiteCollection
    Private _FreeDB As FreeDBHelper
    Private _UserName As String
    Private _HostName As String
    Private _SelectedSite As Site

    Public Sub New(ByVal helper As FreeDBHelper)

        _FreeDB = helper

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        _UserName = _FreeDB.UserName
        _HostName = _FreeDB.Hostname

        ' These lines must follow InitializeComponent, because the text boxes are created there.
        TextBoxUserName.Text = _UserName
        TextBoxHostName.Text = _HostName

        ' Preset so that SelectedSite still returns the helper's site if the dialog is closed
        ' without pressing OK.
        _SelectedSite = _FreeDB.CurrentSite

        Dim code As String

        Try
            code = _FreeDB.GetSites("http", _Sites)
            ' "210" is the only reply code treated as success; any other code is shown together
            ' with the helper's description of it.
            If code = "210" Then
                PopulateCombo()
                Return
            Else
                MessageBox.Show("Unable to obtain list of servers." + _
                    vbCrLf + "Code: " + code + _
                    " (" + _FreeDB.ReturnResponseCodeDescription(code) + ")", _
                    "Select Server Dialog", _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' Catches failures from GetSites or the code lookup. PopulateCombo handles its own
            ' exceptions.
            MessageBox.Show("Error in SelectServerDialog. System Error Information:" + vbCrLf + ex.Message)
        End Try

    End Sub

    Public Property UserName() As String
        Get
            Return _UserName
        End Get
        Set(ByVal value As String)
            _UserName = value
        End Set
    End Property

    Public Property HostName() As String
        Get
            Return _HostName
        End Get
        Set(ByVal value As String)
            _HostName = value
        End Set
    End Property

    Public Property SelectedSite() As Site
        Get
            Return _SelectedSite
        End Get
        Set(ByVal value As Site)
            _SelectedSite = value
        End Set
    End Property

    Private Sub PopulateCombo()
        Dim savedEntry As Site = Nothing
        Dim mainEntry As Site = Nothing
        Dim combo As ComboBox = Me.ComboBoxDefaultServer

        Try
            Dim e As ISiteEnumerator = _Sites.GetEnumerator

            ' Every site is added to the combo. Entries are matched to the saved and main sites by
            ' URL, and if several share a URL the last one wins.
            Do While (e.MoveNext)
                Dim entry As Site = e.Current
                ' Add to combo
                combo.Items.Add(entry)

                If (Not (_FreeDB.CurrentSite Is Nothing)) Then
                    ' The current site in the fdb settings object and the one in
                    ' the list match, then set the savedEntry
                    If entry.GetUrl = _FreeDB.CurrentSite.GetUrl Then ' first use the Url as the key
                        savedEntry = entry
                    End If
                End If
                If entry.GetUrl = _FreeDB.MainSite.GetUrl Then ' also save this entry
                    mainEntry = entry
                End If
            Loop

            ' There was a previous entry in the XML file, and in this case
            ' automatically select the site and the user
            If Not savedEntry Is Nothing Then
                combo.SelectedItem = savedEntry
            ElseIf (Not (mainEntry Is Nothing)) Then
                ' There is no default site defined, first time : then select the main site
                combo.SelectedItem = mainEntry
            Else
                MessageBox.Show("Error in SelectServerDialog: FreeDB main website is not defined.", My.Application.Info.Title,
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

        Catch ex As Exception
            MessageBox.Show("Error in SelectServerDialog: System Error Information:" + vbCrLf + ex.Message, My.Application.Info.Title,
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click

        ' This can be Nothing if the combo has no selection, and SelectedSite then returns
        ' Nothing.
        _SelectedSite = ComboBoxDefaultServer.SelectedItem
        _UserName = TextBoxUserName.Text
        _HostName = TextBoxHostName.Text

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub


End Class
