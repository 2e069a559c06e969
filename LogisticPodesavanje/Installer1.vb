Imports System.ComponentModel
Imports System.Configuration.Install
Imports Microsoft.Win32
Imports System.Xml

<RunInstaller(True)> Public Class Installer1
    Inherits System.Configuration.Install.Installer

#Region " Component Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Component overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

#End Region

    Private Sub SnimiParametreZaPovezivanje()
        Dim xmlDoc As New XmlDocument
        ' Without a resolver, no external DTDs or entities are fetched while loading.
        xmlDoc.XmlResolver = Nothing
        Dim assem As System.Reflection.Assembly
        assem = System.Reflection.Assembly.GetExecutingAssembly
        Try
            ' Replace removes every occurrence of the file name. This leaves the install folder
            ' with its trailing separator, so the file is looked up in a sibling Pomocni folder.
            Dim FilePath As String = assem.Location.Replace("LogisticPodesavanje.exe", "")

            xmlDoc.Load(FilePath & "../Pomocni/DBSetup.xml")
            ' A missing node makes SelectSingleNode return Nothing. The resulting error is
            ' rethrown as InstallException and fails the install.
            xmlDoc.SelectSingleNode("BazaPodataka/Server").InnerText = Me.Context.Parameters("NazivServera")
            xmlDoc.SelectSingleNode("BazaPodataka/Baza").InnerText = Me.Context.Parameters("NazivBaze")
            xmlDoc.SelectSingleNode("BazaPodataka/Username").InnerText = Me.Context.Parameters("Username")
            xmlDoc.SelectSingleNode("BazaPodataka/Password").InnerText = Me.Context.Parameters("Password")
            xmlDoc.Save(FilePath & "../Pomocni/DBSetup.xml")
        Catch ex As Exception
            ' An InstallException makes the installer roll back. Only the message of the original
            ' error is kept.
            Throw New InstallException(ex.Message)
        End Try
    End Sub

    Public Overrides Sub Install(ByVal stateSaver As System.Collections.IDictionary)

        MyBase.Install(stateSaver)
        ' The settings file is written before the registry, so a failure here leaves LocalPath
        ' unwritten.
        SnimiParametreZaPovezivanje()
        UpisiLokacijuPrograma()

    End Sub

    Private Sub UpisiLokacijuPrograma()

        Dim assem As System.Reflection.Assembly
        assem = System.Reflection.Assembly.GetExecutingAssembly

        Try
            '--- da bi bilo HKEY_LOCAL_MACHINE, a ne HKEY_CURRENT_USER
            Using SoftwareKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software", True)
                ' CreateSubKey opens the key if it already exists, so a reinstall overwrites
                ' LocalPath.
                Using RegKey As RegistryKey = SoftwareKey.CreateSubKey("Logistic manager 2007")
                    Dim FilePath As String = assem.Location.Replace("LogisticPodesavanje.exe", "")

                    RegKey.SetValue("LocalPath", FilePath)
                End Using
            End Using

        Catch ex As Exception
            Throw New InstallException(ex.Message)
        End Try
    End Sub


End Class
