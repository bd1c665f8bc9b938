' Stand-in for Microsoft.VisualBasic.Compatibility (the VB6 compatibility library), which is not
' on this machine. It holds only the members that Form7 and its designer call.

Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>
    ''' A control array of radio buttons: each button is registered under an index, and a change
    ''' of any of them is raised once more as this array's CheckedChanged, with the button as
    ''' sender.
    ''' </summary>
    Public Class RadioButtonArray
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly m_Buttons As New Dictionary(Of Short, RadioButton)

        Public Event CheckedChanged As EventHandler

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal button As RadioButton, ByVal index As Short)
            m_Buttons(index) = button
            AddHandler button.CheckedChanged, AddressOf Button_CheckedChanged
        End Sub

        Public Function GetIndex(ByVal button As RadioButton) As Short
            For Each pair As KeyValuePair(Of Short, RadioButton) In m_Buttons
                If pair.Value Is button Then Return pair.Key
            Next
            Return -1
        End Function

        Default Public ReadOnly Property Item(ByVal index As Short) As RadioButton
            Get
                Return m_Buttons(index)
            End Get
        End Property

        Private Sub Button_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent CheckedChanged(sender, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A string of fixed length: a shorter value is padded with spaces, a longer one cut.
    ''' </summary>
    Public Class FixedLengthString
        Private ReadOnly m_Length As Integer
        Private m_Value As String

        Public Sub New(ByVal length As Integer)
            m_Length = length
            Value = ""
        End Sub

        Public Property Value() As String
            Get
                Return m_Value
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                If value.Length > m_Length Then value = value.Substring(0, m_Length)
                m_Value = value.PadRight(m_Length)
            End Set
        End Property
    End Class

    Public Module Support
        Public Function Format(ByVal expression As Object, Optional ByVal style As String = "") As String
            Return Strings.Format(expression, style)
        End Function
    End Module

End Namespace
