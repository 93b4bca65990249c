' Stand-in for the parts of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6)
' that the program uses and that are not to be had here: FixedLengthString and the control arrays
' ButtonArray and LabelArray, with only the members the program calls.
Imports System.ComponentModel

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Class FixedLengthString
        Private ReadOnly Länge As Integer
        Private Text As String

        Public Sub New(ByVal MaxChars As Integer)
            Länge = MaxChars
            Text = New String(ChrW(0), MaxChars)
        End Sub

        Public Property Value As String
            Get
                Return Text
            End Get
            Set(ByVal v As String)
                Text = Left(v & New String(" "c, Länge), Länge)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Controls joined under one name and told apart by their index.
    ''' </summary>
    Public MustInherit Class ControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Protected ReadOnly Elemente As New SortedDictionary(Of Short, T)

        Public Sub New(ByVal Container As IContainer)
            If Container IsNot Nothing Then Container.Add(Me)
        End Sub

        Public Overridable Sub SetIndex(ByVal Element As T, ByVal Index As Short)
            Elemente(Index) = Element
        End Sub

        Public Function GetIndex(ByVal Element As T) As Short
            For Each p In Elemente
                If p.Value Is Element Then Return p.Key
            Next
            Return -1
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return Elemente(Index)
            End Get
        End Property

        Public Function LBound() As Short
            Return Elemente.Keys.First()
        End Function

        Public Function UBound() As Short
            Return Elemente.Keys.Last()
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelArray
        Inherits ControlArray(Of Label)

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class ButtonArray
        Inherits ControlArray(Of Button)

        Public Event Click(ByVal sender As Object, ByVal e As EventArgs)

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Public Overrides Sub SetIndex(ByVal Element As Button, ByVal Index As Short)
            MyBase.SetIndex(Element, Index)
            AddHandler Element.Click, Sub(s, e) RaiseEvent Click(s, e)
        End Sub

        ''' <summary>
        ''' Creates a new, hidden element like the first one, on the same parent.
        ''' </summary>
        Public Sub Load(ByVal Index As Short)
            Dim Vorlage As Button = Item(LBound())
            Dim Neu As New Button With {.Size = Vorlage.Size, .Font = Vorlage.Font, .Location = Vorlage.Location,
                .FlatStyle = Vorlage.FlatStyle, .BackColor = Vorlage.BackColor, .ForeColor = Vorlage.ForeColor,
                .TabStop = Vorlage.TabStop, .Visible = False}
            Vorlage.Parent.Controls.Add(Neu)
            SetIndex(Neu, Index)
        End Sub
    End Class

End Namespace
