' Defines serializable types for XML storage: a list of tasks, each with name, location and type
' strings.
Imports System.Xml.Serialization
Imports System.Xml.Serialization.XmlSerializer
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

<Serializable()> _
Public Class tasklist
    <XmlElement(GetType(cdtask))> _
    Public d As List(Of cdtask)

End Class


<Serializable()> _
Public Class cdtask
    Public name As String
    Public location As String
    Public type As String
End Class
