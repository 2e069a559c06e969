' Data shapes for a confirm-poll message and a customs declaration message, each embedding an
' ExternalUserCredential, plus a plain error item record; the confirm message serializes under the
' contract name Confirm.
Imports System.Runtime.Serialization

<DataContract(Name:="Confirm")>
Public Class ConfirmPollMessage
    <DataMember> Public Property ExternalUserCredential As ExternalUserCredential
    ''' <summary>
    ''' If CommunicationID or MessageID is Nothing, that element is left out of the output.
    ''' </summary>
    <DataMember(Name:="CommunicationID", EmitDefaultValue:=False)> Public Property CommunicationID As String
    <DataMember(Name:="MessageID", EmitDefaultValue:=False)> Public Property MessageID As String
End Class
Public Class CustomsDeclarationMessage
    <DataMember> Public Property ExternalUserCredential As ExternalUserCredential
    <DataMember> Public Property MessageID As String
    <DataMember> Public Property ScenarioID As String
    <DataMember> Public Property MessageType As String
    <DataMember> Public Property Note As String
End Class

Public Class ErrorMessageItem
    Public Property ID As String
    Public Property ElementName As String
    Public Property ErrorMessage As String
End Class
