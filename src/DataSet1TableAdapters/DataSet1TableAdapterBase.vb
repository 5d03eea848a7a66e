Imports System.Data
Imports System.Data.SqlClient

Namespace DataSet1TableAdapters

    '''<summary>
    '''The connection and command plumbing that the DataSet1 table adapters share: a SqlConnection
    '''to the database CD from My.MySettings.CDConnectionString, the ClearBeforeFill switch, and one
    '''function that runs a parameterised SELECT into a DataTable.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(false)>  _
    Public MustInherit Class DataSet1TableAdapterBase
        Inherits Global.System.ComponentModel.Component

        Private _connection As SqlConnection

        Private _clearBeforeFill As Boolean

        Protected Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        '''<summary>When True (the default), Fill empties the table before it adds the rows read.</summary>
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        '''<summary>The connection to CD, made from the setting on first use. SqlDataAdapter opens
        '''and closes it around each fill.</summary>
        Friend Property Connection() As SqlConnection
            Get
                If Me._connection Is Nothing Then
                    Me._connection = New SqlConnection(Global.GalneNia.My.MySettings.Default.CDConnectionString)
                End If
                Return Me._connection
            End Get
            Set(ByVal value As SqlConnection)
                Me._connection = value
            End Set
        End Property

        '''<summary>An input parameter of the given type; Nothing is sent as NULL.</summary>
        Protected Shared Function Param(ByVal name As String, ByVal type As SqlDbType, ByVal value As Object) As SqlParameter
            Dim parameter As New SqlParameter(name, type)
            parameter.Value = If(value Is Nothing, DBNull.Value, value)
            Return parameter
        End Function

        '''<summary>Runs the SELECT with its parameters and adds the rows to dataTable, emptying it
        '''first when ClearBeforeFill is set. Returns the number of rows added.</summary>
        Protected Function FillBySql(ByVal dataTable As DataTable, ByVal selectText As String, ByVal ParamArray parameters() As SqlParameter) As Integer
            Using command As New SqlCommand(selectText, Me.Connection)
                command.CommandType = CommandType.Text
                command.Parameters.AddRange(parameters)
                Using adapter As New SqlDataAdapter(command)
                    If Me.ClearBeforeFill Then
                        dataTable.Clear()
                    End If
                    Return adapter.Fill(dataTable)
                End Using
            End Using
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Me._connection IsNot Nothing Then
                Me._connection.Dispose()
                Me._connection = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
