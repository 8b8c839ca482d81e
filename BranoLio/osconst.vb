''' <summary>
''' Holds operating-system description data. OSName and OSEdition each wrap one text name that is
''' fixed by the constructor and exposed read-only. OSStruct carries PlatformId, the major, minor
''' and build numbers, and CSDVersion as public fields.
''' </summary>
Friend Class OSName
    ' Member variables.

    Private m_TextName As String

    ' Constructor.

    Public Sub New(ByVal TextName As String)
        m_TextName = TextName
    End Sub

    ' TextName property.

    Public ReadOnly Property TextName() As String
        Get
            TextName = m_TextName
        End Get
    End Property
End Class

Friend Class OSEdition

    ' Member variables.

    Private m_TextName As String

    ' Constructor.

    Public Sub New(ByVal TextName As String)
        m_TextName = TextName
    End Sub

    ' TextName property.

    Public ReadOnly Property TextName() As String
        Get
            TextName = m_TextName
        End Get
    End Property
End Class
Friend Class OSStruct

    Public PlatformId As Int32
    Public MajorVersion As Int32
    Public MinorVersion As Int32
    Public BuildNumber As Int32
    Public CSDVersion As String


End Class
