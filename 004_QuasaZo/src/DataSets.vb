Imports Ascend
''' <summary>Module holding the structures for the temperature and time folder locations, their descriptions and the registry keys.</summary>
''' <remarks></remarks>
Module PublicStructures


#Region "Structures"

    ''' <summary>
    ''' These are value types. Copying _Location or the others into a variable copies the fields,
    ''' and changes to the copy do not reach the module field.
    ''' </summary>
    Public Structure Loc
        Public CelsiusFolder As String
        Public FahrenheitFolder As String
        Public Time12hrFolder As String
        Public Time24hrFolder As String
    End Structure

    Public Structure LocDesc
        Public CelsiusFolderDescription As String
        Public FahrenheitFolderDescription As String
        Public Time12hrFolderDescription As String
        Public Time24hrFolderDescription As String
    End Structure

    Public Structure RegKeys
        Public LocationsKey As String
    End Structure
#End Region

    Public _RegistryKeys As RegKeys
    Public _Location As Loc
    Public _LocationDescriptions As LocDesc

End Module
