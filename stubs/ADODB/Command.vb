' Stand-in for ADODB.Command / ADODB.CommandClass, ADODB.Parameters and ADODB.Parameter (COM,
' Microsoft ActiveX Data Objects), handing on to MySqlConnector. The ? placeholders of CommandText
' take the appended parameters by position.
Imports MySqlConnector

Namespace ADODB

    Public Class Command

        Public Property ActiveConnection As Connection
        Public Property CommandText As String = ""
        Public Property CommandType As CommandTypeEnum = CommandTypeEnum.adCmdUnspecified
        Public Property CommandTimeout As Integer = 30
        Public ReadOnly Property Parameters As New Parameters

        Public Function CreateParameter(Optional ByVal Name As String = "", Optional ByVal Type As DataTypeEnum = 0, Optional ByVal Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput, Optional ByVal Size As Integer = 0, Optional ByVal Value As Object = Nothing) As Parameter
            Return New Parameter With {.Name = Name, .Type = Type, .Direction = Direction, .Size = Size, .Value = Value}
        End Function

        ''' <summary>Runs CommandText on ActiveConnection with the parameters, as Connection.Execute does.</summary>
        Public Function Execute(Optional ByRef RecordsAffected As Object = Nothing, Optional ByRef Parameters As Object = Nothing, Optional ByVal Options As Integer = -1) As Recordset
            ' The Parameters and Options arguments are ignored here. In ADO, the Parameters
            ' argument can supply an array of values for this call.
            If ActiveConnection Is Nothing Then Throw Connection.Erro("The connection cannot be used to perform this operation. It is either closed or invalid in this context.", -2146824579)
            Using cmd = ActiveConnection.NovoComando(CommandText)
                cmd.CommandTimeout = Math.Max(0, CommandTimeout)
                For Each p As Parameter In Me.Parameters.Lista
                    ' Only each parameter's Value is sent, by position. Direction is never used,
                    ' so an output parameter gets nothing back, unlike ADO.
                    cmd.Parameters.Add(New MySqlParameter With {.Value = p.ValorBD()})
                Next
                Return Connection.Executa(cmd, RecordsAffected, 0)
            End Using
        End Function

    End Class

    Public Class CommandClass
        Inherits Command
    End Class

    Public Class Parameters

        Friend ReadOnly Lista As New List(Of Parameter)

        Public Sub Append(ByVal [Object] As Object)
            Lista.Add(DirectCast([Object], Parameter))
        End Sub

    End Class

    Public Class Parameter

        Public Property Name As String = ""
        Public Property Type As DataTypeEnum
        Public Property Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput
        Public Property Size As Integer
        Public Property Value As Object

        ''' <summary>Adds bytes (or text) to the end of the value of a long parameter.</summary>
        Public Sub AppendChunk(ByVal Data As Object)
            If TypeOf Data Is Byte() Then
                Dim novo = DirectCast(Data, Byte())
                Dim atual = TryCast(Value, Byte())
                If atual Is Nothing Then
                    Value = novo.Clone()
                Else
                    Dim b(atual.Length + novo.Length - 1) As Byte
                    atual.CopyTo(b, 0)
                    novo.CopyTo(b, atual.Length)
                    Value = b
                End If
            Else
                Value = If(Value Is Nothing OrElse TypeOf Value Is DBNull, "", CStr(Value)) & CStr(Data)
            End If
        End Sub

        ''' <summary>The value sent to the server: the declared type's, DBNull when unset.</summary>
        Friend Function ValorBD() As Object
            Dim v = Value
            If v Is Nothing OrElse TypeOf v Is DBNull OrElse TypeOf v Is System.Reflection.Missing Then Return DBNull.Value
            Select Case Type
                Case DataTypeEnum.adInteger
                    Return CInt(v)
                Case DataTypeEnum.adSmallInt
                    Return CShort(v)
                Case DataTypeEnum.adVarChar, DataTypeEnum.adVarWChar
                    Return CStr(v)
            End Select
            Return v
        End Function

    End Class

End Namespace
