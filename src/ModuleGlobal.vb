''' <summary>
''' Holds project-wide shared state (user name strings, untyped arrays and four late-bound Object
''' references) that any code can read or overwrite without qualifying the module name.
''' </summary>
Module ModuleGlobal

#Region "Variable Globale"
    Public strFullName As String
    Public strFirstName As String
    Public strLastName As String
    Public strLogonName As String
    Public arrTagDA As Array
    Public arrResult As Array
    Public arrOutil As Array
    Public arrExcluListe As Array
    Public objCurrentUser, objUserConnect, objForm1, objHLMConnect As Object
    Public InfoUserName As String
#End Region

End Module
