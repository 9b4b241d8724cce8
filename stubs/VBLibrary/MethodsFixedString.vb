' Stands in for the VB6 compatibility runtime's class VBLibrary.VB6FixedString: VB6's String * n. It always holds
' exactly n characters: a new one holds n Chr(0), a shorter value is padded with spaces, a longer one cut.
Namespace Global.VBLibrary

    Public Class VB6FixedString
        Implements ICloneable

        Private ReadOnly mLength As Integer
        Private mValue As String

        Public Sub New(ByVal Length As Integer)
            mLength = Length
            mValue = New String(ControlChars.NullChar, Length)
        End Sub

        ''' <summary>The n characters held; setting pads with spaces or cuts to n.</summary>
        Public Property Value As String
            Get
                Return mValue
            End Get
            Set(ByVal v As String)
                If v Is Nothing Then v = ""
                mValue = If(v.Length >= mLength, v.Substring(0, mLength), v.PadRight(mLength))
            End Set
        End Property

        Public ReadOnly Property Length As Integer
            Get
                Return mLength
            End Get
        End Property

        Public Function Clone() As VB6FixedString
            Dim c As New VB6FixedString(mLength)
            c.mValue = mValue
            Return c
        End Function

        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function

        Public Overrides Function ToString() As String
            Return mValue
        End Function

    End Class

End Namespace
