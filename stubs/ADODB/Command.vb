' Stands in for ADODB.Command, Parameter and Parameters (ADO 2.x COM library): SQL with positional ? markers.
Namespace ADODB

    Public Class Command
        Public Property ActiveConnection As Connection
        Public Property CommandText As String = ""
        Public Property CommandType As CommandTypeEnum = CommandTypeEnum.adCmdText
        Public ReadOnly Property Parameters As New Parameters

        Public Function CreateParameter(Optional Name As String = "", Optional Type As DataTypeEnum = DataTypeEnum.adEmpty,
                                        Optional Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput,
                                        Optional Size As Integer = 0, Optional Value As Object = Nothing) As Parameter
            Return New Parameter With {.Name = Name, .Type = Type, .Direction = Direction, .Size = Size, .Value = Value}
        End Function

        ''' <summary>Runs the command; a SELECT gives an open Recordset.</summary>
        Public Function Execute(Optional ByRef RecordsAffected As Object = Nothing, Optional ByRef Params As Object = Nothing, Optional Options As Integer = -1) As Recordset
            Dim rs As New Recordset
            rs.Open(Me)
            Return rs
        End Function

        Friend Function Values() As List(Of Object)
            Dim list As New List(Of Object)
            For Each p In Parameters.Items
                list.Add(p.TypedValue())
            Next
            Return list
        End Function
    End Class

    Public Class Parameter
        Public Property Name As String
        Public Property Type As DataTypeEnum
        Public Property Direction As ParameterDirectionEnum
        Public Property Size As Integer
        Public Property Value As Object

        ''' <summary>The value converted to the parameter's type, as ADO does.</summary>
        Friend Function TypedValue() As Object
            If Value Is Nothing OrElse TypeOf Value Is DBNull Then Return DBNull.Value
            Select Case Type
                Case DataTypeEnum.adVarWChar : Return CStr(Value)
                Case DataTypeEnum.adDouble : Return CDbl(Value)
                Case DataTypeEnum.adInteger : Return CInt(Value)
                Case DataTypeEnum.adDate : Return CDate(Value)
                Case DataTypeEnum.adBoolean : Return CBool(Value)
            End Select
            Return Value
        End Function
    End Class

    Public Class Parameters
        Friend ReadOnly Items As New List(Of Parameter)

        Public Sub Append(Parameter As Object)
            Items.Add(CType(Parameter, Parameter))
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Parameter
            Get
                ' Only an ordinal works here; ADO also finds a parameter by its name.
                Return Items(CInt(Index))
            End Get
        End Property
    End Class

End Namespace
