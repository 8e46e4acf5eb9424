''' <summary>
''' Values the start sets for MainForm: the program's name in the title and the licence state.
''' </summary>
Module PublicMethods

    Public Const _AppName As String = " CD Ripper / Encoder"
    Public _Registered As Boolean
    Public _TrialDaysRemaining As Integer

End Module
