' Stand-in for the COM component ADODB.Recordset with a static cursor: a statement that returns
' rows is read into memory at Open and stands on its first row; one that returns none is just
' executed. Values come back as Jet gives them for the declared types.
<System.Runtime.InteropServices.ProgId("ADODB.Recordset")>
Public Class Recordset

    Private ActiveConnection As Connection
    Private Table As String
    Private ReadOnly Names As New List(Of String)
    Private ReadOnly Types As New List(Of String)
    Private ReadOnly Rows As New List(Of Object())
    Private ReadOnly Changes As New Dictionary(Of Integer, Object)
    Private Position As Integer

    ' The cursor and lock types are the forms' 3, 3: static and optimistic.
    Public Sub Open(ByVal source As String, ByVal activeConnection As Connection, ByVal cursorType As Integer, ByVal lockType As Integer)
        Me.ActiveConnection = activeConnection
        Using command As New SqliteCommand(source, activeConnection.Database), reader As SqliteDataReader = command.ExecuteReader()
            If reader.FieldCount > 0 Then Table = CStr(reader.GetSchemaTable().Rows(0)("BaseTableName"))
            For i As Integer = 0 To reader.FieldCount - 1
                Names.Add(reader.GetName(i))
                Types.Add(reader.GetDataTypeName(i).ToUpperInvariant())
            Next
            While reader.Read()
                Dim values(reader.FieldCount - 1) As Object
                reader.GetValues(values)
                Rows.Add(values)
            End While
        End Using
    End Sub

    Public ReadOnly Property EOF() As Boolean
        Get
            Return Position >= Rows.Count
        End Get
    End Property

    Public Sub MoveNext()
        Position += 1
    End Sub

    Public Sub Close()
        Rows.Clear()
        Changes.Clear()
    End Sub

    Public ReadOnly Property Fields(ByVal name As String) As Field
        Get
            Return New Field(Me, Names.IndexOf(name))
        End Get
    End Property

    ' rs("Name") reads the field; rs("Name") = value sets its value.
    Default Public Property Item(ByVal name As String) As Object
        Get
            Return Fields(name)
        End Get
        Set(ByVal value As Object)
            Fields(name).Value = value
        End Set
    End Property

    Private Function IsText(ByVal index As Integer) As Boolean
        Return Types(index) = "TEXT" OrElse Types(index) = "MEMO"
    End Function

    ' Whole numbers from INTEGER, text from TEXT and MEMO.
    Friend Function GetValue(ByVal index As Integer) As Object
        Dim value As Object = If(Changes.ContainsKey(index), Changes(index), Rows(Position)(index))
        If TypeOf value Is Long AndAlso Types(index) = "INTEGER" Then Return CInt(value)
        If IsText(index) AndAlso Not IsDBNull(value) Then Return CStr(value)
        Return value
    End Function

    ' A value set into a TEXT or MEMO field is stored as its text.
    Friend Sub SetValue(ByVal index As Integer, ByVal value As Object)
        Changes(index) = If(IsText(index), CStr(value), value)
    End Sub

    ' Writes the changed fields of the current row back to its table; the row is the one whose
    ' every column still holds the values read at Open.
    Public Sub Update()
        Dim row As Object() = Rows(Position)
        Dim assignments As New List(Of String)
        Dim conditions As New List(Of String)
        Using command As New SqliteCommand() With {.Connection = ActiveConnection.Database}
            For Each change As KeyValuePair(Of Integer, Object) In Changes
                assignments.Add(Names(change.Key) & " = @new" & change.Key)
                command.Parameters.AddWithValue("@new" & change.Key, change.Value)
            Next
            For i As Integer = 0 To Names.Count - 1
                conditions.Add(Names(i) & " IS @old" & i)
                command.Parameters.AddWithValue("@old" & i, row(i))
            Next
            command.CommandText = "UPDATE " & Table & " SET " & String.Join(", ", assignments) & " WHERE " & String.Join(" AND ", conditions)
            command.ExecuteNonQuery()
        End Using
        For Each change As KeyValuePair(Of Integer, Object) In Changes
            row(change.Key) = change.Value
        Next
        Changes.Clear()
    End Sub
End Class

' A field of the current row of a Recordset.
Public Class Field

    Private ReadOnly Owner As Recordset
    Private ReadOnly Index As Integer

    Friend Sub New(ByVal owner As Recordset, ByVal index As Integer)
        Me.Owner = owner
        Me.Index = index
    End Sub

    Public Property Value() As Object
        Get
            Return Owner.GetValue(Index)
        End Get
        Set(ByVal value As Object)
            Owner.SetValue(Index, value)
        End Set
    End Property
End Class
