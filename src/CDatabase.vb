Imports System.Data.OleDb

Public Class CDatabase

    Private m_strConnect As String         'Connection string of the database
    Private myConnection As OleDbConnection    'Database connection
    Private mySQL As String                    'Temporary storage for sql statements
    Private myConnectFlag As Boolean           'Connection flag

    'Instantiate private member variables to null
    Public Sub New()
        myConnection = Nothing
        mySQL = Nothing
        myConnectFlag = False
    End Sub

    'Overload constructor to call the base class constuctor and initalize the connection string
    Public Sub New(ByRef strConnect As String)
        MyBase.New()
        myConnection = Nothing
        mySQL = Nothing
        myConnectFlag = False
        m_strConnect = strConnect
    End Sub

    Public Property connectString() As String
        Get
            connectString = m_strConnect
        End Get
        Set(ByVal Value As String)
            ' The string is only read by Connect. Changing it does not affect a connection that is
            ' already open.
            m_strConnect = Value
        End Set
    End Property

    'This method takes a string and connects to the database using the string 
    Public Function Connect() As Boolean
        ' Failures are written to the console rather than thrown. The caller only sees the
        ' returned flag.
        Try
            If myConnection IsNot Nothing Then myConnection.Close()
            myConnectFlag = False
            'Create a new instance of our connection object
            myConnection = New OleDbConnection(m_strConnect)
            'Open the connection to the data source 
            myConnection.Open()
            myConnectFlag = True
        Catch ex As Exception
            Console.WriteLine(ex.ToString)
        End Try
        Connect = myConnectFlag
    End Function

    'This method sets the passed reader to the database Tables, returns bool
    'true if it succeeded
    Private Function GetTables(ByRef myDataReader As OleDbDataReader) As Boolean
        Dim bolFlag As Boolean   'Boolean to return
        Dim objReader As OleDbDataReader = Nothing    'Database reader

        bolFlag = False
        Try
            ' Nothing is queried until Connect has succeeded, so myConnection is not Nothing here.
            If myConnectFlag = True Then
                'Create a SQL string to obtain the database tables
                mySQL = "SELECT Name FROM SysObjects WHERE Type='U' "
                'Create a new instance of our command object for user tables
                Dim objCommand As New OleDbCommand(mySQL, myConnection)
                'Execute the query into our reader
                objReader = objCommand.ExecuteReader(CommandBehavior.SingleResult)
                bolFlag = True
            End If
        Catch ex As Exception
            Console.WriteLine(ex.ToString)
        End Try
        ' The reader is Nothing when not connected or when the query threw. Callers must check the
        ' returned flag before using it.
        myDataReader = objReader
        GetTables = bolFlag
    End Function


    Public Function myDatabaseTables(ByRef myTableDataSet As DataSet) As Boolean
        Dim objTableDataSet As New DataSet
        Dim bolFlag As Boolean              'the function returned flag
        Dim bolCheck As Boolean             'the returned status flag
        Dim objReader As OleDbDataReader    'our database reader
        Dim count As Integer

        bolFlag = False
        Try
            If myConnectFlag = True Then
                bolCheck = False
                'Let GetTables do the work to obtain the dataset of tables
                bolCheck = GetTables(objReader)
                'If GetTables successfully retrieved the table names then
                'populate our dataset
                If bolCheck = True Then
                    'Create a new arraylist of tables
                    Dim arrTables As New ArrayList
                    Dim strTYPE(), s As String

                    While (objReader.Read)
                        s = ""
                        ' Only column 0 is read. Here that is the Name column.
                        s = CStr(objReader.GetValue(0))
                        arrTables.Add(s)
                    End While
                    ' The reader has to be closed before the sp_help commands run on this same
                    ' connection, since the connection stays busy while a reader is open.
                    objReader.Close()
                    'copy the elements of the arraylist to a normal array
                    count = arrTables.Count
                    ' ReDim takes an upper bound, so this gives count + 1 slots. With 3 tables the
                    ' indexes run 0 to 3, the loop below reads 0 to 2, and the last slot stays
                    ' Nothing.
                    ReDim strTYPE(count)
                    arrTables.CopyTo(strTYPE)

                    'Now build a dataset of this information
                    For n As Integer = 0 To count - 1
                        s = strTYPE(n)
                        ' Brackets keep names with spaces or odd characters as one identifier. A
                        ' closing bracket is doubled so it cannot end the name early, e.g. a]b
                        ' becomes [a]]b].
                        mySQL = "sp_help [" + s.Replace("]", "]]") + "]"
                        Dim objCommand As New OleDbCommand(mySQL, myConnection)
                        Dim objAdapter As New OleDbDataAdapter(objCommand)
                        ' sp_help returns several result sets. Fill names the tables s, s1, s2 and
                        ' so on, so each object gives a group of tables in the data set.
                        objAdapter.Fill(objTableDataSet, s)
                    Next n
                End If
                'Set our dataset to the passed one and set the flaga
                myTableDataSet = objTableDataSet
                bolFlag = bolCheck
            End If
        Catch ex As Exception
            Console.WriteLine(ex.ToString)
        End Try
        ' The data set is always handed back, even on failure. The caller gets an empty or partly
        ' filled data set, never Nothing. If one sp_help call throws, the tables filled before it
        ' remain and the function returns False.
        myTableDataSet = objTableDataSet
        myDatabaseTables = bolFlag
    End Function

    'This method sets the passed reader to the select all stored procedures from sysobjects
    Private Function GetStoredProcs(ByRef myDataReader As OleDbDataReader) As Boolean
        Dim bolFlag As Boolean   'Boolean to return
        Dim objReader As OleDbDataReader = Nothing    'Database reader

        bolFlag = False
        Try
            If myConnectFlag = True Then
                'Create a SQL string to obtain database store procedures
                mySQL = "SELECT * FROM SysObjects WHERE Type='P' "
                'Create a new instance of our command object for stored procedures
                Dim objCommand As New OleDbCommand(mySQL, myConnection)
                'Execute the query into our reader
                objReader = objCommand.ExecuteReader(CommandBehavior.SingleResult)
                bolFlag = True
            End If
        Catch ex As Exception
            Console.WriteLine(ex.ToString)
        End Try
        myDataReader = objReader
        GetStoredProcs = bolFlag
    End Function
    'This method instantiates the stored procedures names and their create
    'statement in a dataset and returns that
    Public Function myDatabaseStoredProcs(ByRef myTableDataSet As DataSet) As Boolean
        Dim objTableDataSet As New DataSet
        Dim bolFlag As Boolean              'the function returned flag
        Dim bolCheck As Boolean             'the returned status flag
        Dim objReader As OleDbDataReader    'our database reader
        Dim m As Integer

        bolFlag = False
        Try
            If myConnectFlag = True Then
                bolCheck = False
                'Let GetStoredProcs do the work to obtain the stored procedures
                bolCheck = GetStoredProcs(objReader)
                'If GetStoredProcs successfully retrieved the names then
                'populate our dataset
                If bolCheck = True Then
                    'Create a new arraylist of stored procedures
                    Dim arrTables As New ArrayList
                    Dim strTYPE(), s As String

                    While (objReader.Read)
                        s = ""
                        ' The query selects every column. Column 0 is taken as the object name
                        ' passed to sp_help.
                        s = CStr(objReader.GetValue(0))
                        arrTables.Add(s)
                    End While
                    objReader.Close()
                    'copy the elements of the arraylist to a normal array
                    m = arrTables.Count
                    ' Same sizing as for tables: one spare slot past the last name, never read by
                    ' the loop.
                    ReDim strTYPE(m)
                    arrTables.CopyTo(strTYPE)

                    'Now build a dataset of this information
                    For n As Integer = 0 To m - 1
                        s = strTYPE(n)
                        mySQL = "sp_help [" + s.Replace("]", "]]") + "]"
                        Dim objCommand As New OleDbCommand(mySQL, myConnection)
                        Dim objAdapter As New OleDbDataAdapter(objCommand)
                        objAdapter.Fill(objTableDataSet, s)
                    Next n
                End If
                'Set our dataset to the passed one and set the flaga
                myTableDataSet = objTableDataSet
                bolFlag = bolCheck
            End If
        Catch ex As Exception
            Console.WriteLine(ex.ToString)
        End Try
        ' Returned even on failure, possibly partly filled.
        myTableDataSet = objTableDataSet
        myDatabaseStoredProcs = bolFlag
    End Function

    'This method sets the passed reader to the select all views from sysobjects
    Private Function GetViews(ByRef myDataReader As OleDbDataReader) As Boolean
        Dim bolFlag As Boolean   'Boolean to return
        Dim objReader As OleDbDataReader = Nothing    'Database reader

        bolFlag = False
        ' This method does not check the connection flag itself. It relies on myDatabaseView
        ' checking it first.
        Try
            'Create a SQL string to obtain database views
            mySQL = "SELECT * FROM SysObjects WHERE Type='V' "

            'Create a new instance of our command object for system views
            Dim objCommand As New OleDbCommand(mySQL, myConnection)
            'Execute the query into our reader
            objReader = objCommand.ExecuteReader(CommandBehavior.SingleResult)
            bolFlag = True
        Catch ex As Exception
            Console.WriteLine(ex.ToString)
        End Try
        myDataReader = objReader
        GetViews = bolFlag
    End Function
    'This method instantiates the views and their create statement in
    'a dataset and returns that
    Public Function myDatabaseView(ByRef myTableDataSet As DataSet) As Boolean
        Dim objTableDataSet As New DataSet     'Temporary table dataset
        Dim bolFlag As Boolean                 'returned flag
        Dim bolCheck As Boolean                'status flag
        Dim objReader As OleDbDataReader       'our database reader
        Dim m As Integer

        bolFlag = False
        Try
            If myConnectFlag = True Then
                bolCheck = False
                'Let GetViews do the work to obtain the views
                bolCheck = GetViews(objReader)
                'If GetViews successfully retrieved the view names then
                'populate our dataset
                If bolCheck = True Then
                    'Create a new arraylist of views
                    Dim arrTables As New ArrayList
                    Dim strTYPE(), s As String

                    'Bring the arraylist together
                    While (objReader.Read)
                        s = ""
                        s = CStr(objReader.GetValue(0))
                        arrTables.Add(s)
                    End While
                    objReader.Close()
                    'copy the elements of the arraylist to a normal array
                    m = arrTables.Count
                    ' One spare slot past the last view name, never read by the loop.
                    ReDim strTYPE(m)
                    arrTables.CopyTo(strTYPE)

                    'Now build a dataset of this information
                    For p As Integer = 0 To m - 1
                        s = strTYPE(p)
                        mySQL = "sp_help [" + s.Replace("]", "]]") + "]"
                        Dim objCommand As New OleDbCommand(mySQL, myConnection)
                        Dim objAdapter As New OleDbDataAdapter(objCommand)
                        objAdapter.Fill(objTableDataSet, s)
                    Next p
                End If
                'Set our dataset to the passed one and set the flaga
                myTableDataSet = objTableDataSet
                bolFlag = bolCheck
            End If
        Catch ex As Exception
            Console.WriteLine(ex.ToString)
        End Try
        ' Returned even on failure, possibly partly filled.
        myTableDataSet = objTableDataSet
        myDatabaseView = bolFlag
    End Function
    'This method closes the database connection
    Public Sub Close()
        ' myConnection is Nothing until Connect has run, so it is only closed after a successful
        ' connect.
        If (myConnectFlag = True) Then
            myConnection.Close()
        End If
    End Sub

    'This method takes a sql statement and dataset and instantiates and performs
    'executution on the database
    Public Function ExecuteSQL(ByRef mySQL As String, ByRef myDataSet As DataSet, ByRef mySQLError As String) As Boolean
        ' The mySQL parameter hides the class field of the same name, so the field is not changed
        ' by this method.
        Dim objDataSet As New DataSet       'Our local dataset
        Dim retStr As String = Nothing       'our error string
        Dim objAdapter As OleDbDataAdapter   'Our OleDbAdapter
        Dim objCommand As OleDbCommand       'Our OleDbCommand object
        Dim objSQLException As OleDbException    'Our Exception object
        Dim Err As OleDbError                    'Our Error object
        Dim myReturnValue As Boolean         'This method's return value


        myReturnValue = False
        ' Only OleDbException is caught below. Other exceptions propagate, but Finally still sets
        ' both outputs first.
        Try
            If (myConnectFlag = True) Then
                'Create a new instance of our command object
                objCommand = New OleDbCommand(mySQL, myConnection)
                'Create a new instance of our adapter object
                objAdapter = New OleDbDataAdapter(objCommand)
                'Fill the dataset with the data from this table
                objAdapter.Fill(objDataSet, "temp")
                myReturnValue = True
            Else
                'Else inform user that there was an error connecting
                retStr = "[Connection Failed]: Invalid Connection parameters."
            End If
        Catch ex As System.Data.OleDb.OleDbException
            'Catch the exception, iterate though the error list and 
            'concatenate the Error Msgs to report back
            objSQLException = ex
            For Each Err In objSQLException.Errors
                ' retStr starts as Nothing, which VB treats as an empty string when concatenating.
                ' Each error adds its source and message with no separator between entries.
                retStr = retStr + "[Error Source]: " + Err.Source
                retStr = retStr + "[Error Message]: " + Err.Message
            Next
        Finally
            'Set our error handler and dataset to that of the class's
            mySQLError = retStr
            ' The caller always gets a data set. It is empty when the query fails or no connection
            ' exists.
            myDataSet = objDataSet
        End Try
        ExecuteSQL = myReturnValue
    End Function

End Class
