Imports TELLERA.Common.Globals

''' <summary>
''' Edit form for a DatabaseConnection. Only its server and database name are edited here.
''' </summary>
Public Class frmDatabaseConnectionEdit


#Region " Constructors "

    Public Sub New(ByVal objDatabaseConnection As DatabaseConnection)

        ' The base form keeps this object as TELLERAObject, and both overrides below cast it back
        ' to DatabaseConnection.
        MyBase.New(objDatabaseConnection)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Class Methods "

    Protected Overrides Sub FillForm()

        Try

            ' Set the cursor to an hour glass.
            Cursor = Cursors.WaitCursor

            ' Initialize variables.
            MyBase.FillForm()
            txtServer.Text = DirectCast(TELLERAObject, DatabaseConnection).Server
            txtDatabase.Text = DirectCast(TELLERAObject, DatabaseConnection).Database

        Catch ex As Exception
            ' An error has occurred, display the message to the user.
            Functions.ErrorHandler(ex)
        Finally
            ' Set the cursor back to the default.
            Cursor = Cursors.Default
        End Try

    End Sub

    Protected Overrides Sub GetFieldValues()

        ' The base fields are read first, then the server and database text are written to the
        ' same object.
        MyBase.GetFieldValues()

        DirectCast(TELLERAObject, DatabaseConnection).Server = txtServer.Text
        DirectCast(TELLERAObject, DatabaseConnection).Database = txtDatabase.Text

    End Sub

#End Region

End Class
