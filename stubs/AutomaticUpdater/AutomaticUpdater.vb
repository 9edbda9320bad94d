' Stand-in for wyDay.Controls.AutomaticUpdater, the updater control on the main form: no registry serves it and
' its update server can't be had here. It holds only the members the form uses. Asking the update server is
' stood in for by a plain text file named update.txt beside the program: when it is there, an update is offered
' and its text is the list of changes; installing removes the file and closes the form.
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms

Namespace wyDay.Controls

    Public Enum UpdateType
        CheckAndDownload
    End Enum

    Public Class AutomaticUpdater
        Inherits Control
        Implements ISupportInitialize

        Private menuitem As ToolStripItem

        Public Property ContainerForm As Form
        Public Property GUID As String
        Public Property UpdateType As UpdateType
        Public Property wyUpdateCommandline As String
        Public Property Changes As String

        Public Event ReadyToBeInstalled As EventHandler

        'the menu item that checks for updates when clicked
        Public Property ToolStripItem As ToolStripItem
            Get
                Return menuitem
            End Get
            Set(ByVal value As ToolStripItem)
                menuitem = value
                AddHandler menuitem.Click, Sub() ForceCheckForUpdate()
            End Set
        End Property

        Private ReadOnly Property UpdateFile As String
            Get
                Return Path.Combine(Path.GetDirectoryName(ContainerForm.GetType().Assembly.Location), "update.txt")
            End Get
        End Property

        Public Sub ForceCheckForUpdate()
            If File.Exists(UpdateFile) Then
                Changes = File.ReadAllText(UpdateFile)
                RaiseEvent ReadyToBeInstalled(Me, EventArgs.Empty)
            End If
        End Sub

        Public Sub InstallNow()
            File.Delete(UpdateFile)
            ContainerForm.Close()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
