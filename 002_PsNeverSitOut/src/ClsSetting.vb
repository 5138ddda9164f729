''' <summary>
''' The six settings, kept in an XML file in the program's folder.
''' </summary>
Public Class ClsSetting

    Friend Shared ReadOnly FilePath As String = Path.Combine(Application.StartupPath, "Settings.xml")
    Private Shared ReadOnly Serializer As New XmlSerializer(GetType(ClsSetting))

    ''' <summary>The one shared instance, read from the file the first time it is used.</summary>
    Public Shared ClsValue As ClsSetting = Load()

    ''' <summary>0 disabled, 1 forced, 2 always.</summary>
    Public NeverSitOut As Integer = 0
    Public AutoClick As Boolean = False
    Public Bank As Boolean = False
    Public BankTime As Integer = CInt(ClsString.Time)
    Public AddBankSound As Boolean = False
    Public TopBack As Boolean = True

    ''' <summary>Reads the settings file; where there is none yet, gives the defaults.</summary>
    Friend Shared Function Load() As ClsSetting

        If Not File.Exists(FilePath) Then

            Return New ClsSetting

        End If

        Using Reader As New StreamReader(FilePath)

            Return CType(Serializer.Deserialize(Reader), ClsSetting)

        End Using

    End Function

    Public Sub Save()

        Using Writer As New StreamWriter(FilePath)

            Serializer.Serialize(Writer, Me)

        End Using

    End Sub

End Class
