' Stand-in for the VB6 compatibility library's control arrays (Microsoft.VisualBasic.Compatibility.VB6),
' which is not to be had here. The designer only creates them, calls SetIndex and ISupportInitialize.
Imports System.ComponentModel

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Class ControlArrayStub(Of T)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly Items As New Dictionary(Of Short, T)

        Public Sub New(ByVal Container As IContainer)
            Container.Add(Me)
        End Sub

        ''' <summary>
        ''' Unlike the library's control arrays, this stub only stores the control under its index,
        ''' replacing any earlier one, and gives no indexer to read it back.
        ''' </summary>
        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            Items(Index) = o
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelArray
        Inherits ControlArrayStub(Of Label)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class ButtonArray
        Inherits ControlArrayStub(Of Button)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class PanelArray
        Inherits ControlArrayStub(Of Panel)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class PictureBoxArray
        Inherits ControlArrayStub(Of PictureBox)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class ToolStripMenuItemArray
        Inherits ControlArrayStub(Of ToolStripMenuItem)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

End Namespace
