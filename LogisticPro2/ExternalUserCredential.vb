' Credential block embedded in both message types; Date1 is written as the element Date, and
' OrganizationID is left out when Nothing.
Imports System.Runtime.Serialization

<DataContract>
Public Class ExternalUserCredential
    <DataMember> Public Property CertificateRawData As String
    <DataMember(Name:="Date")> Public Property Date1 As String
    <DataMember> Public Property Code As String
    <DataMember> Public Property ApplicationID As String
    <DataMember(EmitDefaultValue:=False)> Public Property OrganizationID As String
End Class
