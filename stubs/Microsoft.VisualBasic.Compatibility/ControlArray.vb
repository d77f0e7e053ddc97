' Stand-in for the VB6 control arrays of Microsoft.VisualBasic.Compatibility (LabelArray,
' TextBoxArray, GroupBoxArray, ComboBoxArray): that library has no runtime under Mono and no
' registry serves it. Only the members the program's Designer files and code call are here.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    ' Holds the controls of one array by their index.
    Public MustInherit Class BaseControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly Items As New Dictionary(Of Short, T)

        Public Sub New(ByVal Container As IContainer)
            Container.Add(Me)
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return Items(Index)
            End Get
        End Property

        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            Items(Index) = o
            HookUpControl(o)
        End Sub

        Public Function GetIndex(ByVal o As T) As Short
            For Each Pair As KeyValuePair(Of Short, T) In Items
                If Pair.Value Is o Then Return Pair.Key
            Next
            Return -1
        End Function

        ' Lets an array pass its controls' events on, with the control as sender.
        Protected Overridable Sub HookUpControl(ByVal o As T)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelArray
        Inherits BaseControlArray(Of Label)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class GroupBoxArray
        Inherits BaseControlArray(Of GroupBox)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class ComboBoxArray
        Inherits BaseControlArray(Of ComboBox)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class TextBoxArray
        Inherits BaseControlArray(Of TextBox)

        Public Event TextChanged As EventHandler
        Public Event Enter As EventHandler
        Public Event Leave As EventHandler
        Public Event KeyDown As KeyEventHandler

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Protected Overrides Sub HookUpControl(ByVal o As TextBox)
            AddHandler o.TextChanged, Sub(sender, e) RaiseEvent TextChanged(sender, e)
            AddHandler o.Enter, Sub(sender, e) RaiseEvent Enter(sender, e)
            AddHandler o.Leave, Sub(sender, e) RaiseEvent Leave(sender, e)
            AddHandler o.KeyDown, Sub(sender, e) RaiseEvent KeyDown(sender, e)
        End Sub
    End Class

End Namespace
