' Loads a snapshot of a deleted reminder, comment or user-defined field value, exposed only
' through read-only properties. The item type is fixed at construction and decides which columns
' Load reads and whether history is fetched. Load sends the type and ID to a stored procedure,
' copies the first returned row into fields and into the base object's audit properties, and then
' closes the reader. Reminders and comments then load a history view, while UDF items leave
' History as Nothing.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions
Public Class DeletedItem
    Inherits TELLERAObject
    Public Enum DeletedItemType
        Reminder
        Comment
        UDF
    End Enum
    ''' <summary>
    ''' This is set once in the constructor and chooses both the column set and the history source
    ''' in Load.
    ''' </summary>
    Private intItemType As DeletedItemType
    Private strTicklerType As String
    Private strDescription As String
    Private strResponsibleUser As String
    Private strNotes As String
    Private strUDFField As String
    Private strUDFValue As String
    Private strDeletedBy As String
    ''' <summary>
    ''' When a column is null, Nz returns Nothing, which leaves the default Date value here.
    ''' </summary>
    Private dteDateDue, dteDateCompleted As Date
    Private dteDateDeleted As Date
    ''' <summary>
    ''' This stays Nothing for UDF items and before Load runs.
    ''' </summary>
    Private dvwHistory As DataView
    ReadOnly Property ItemType() As DeletedItemType
        Get
            Return intItemType
        End Get
    End Property

    ReadOnly Property TicklerType() As String
        Get
            Return strTicklerType
        End Get
    End Property

    ReadOnly Property Description() As String
        Get
            Return strDescription
        End Get
    End Property

    ReadOnly Property ResponsibleUser() As String
        Get
            Return strResponsibleUser
        End Get
    End Property

    ReadOnly Property Notes() As String
        Get
            Return strNotes
        End Get
    End Property

    ReadOnly Property DateDue() As Date
        Get
            Return dteDateDue
        End Get
    End Property

    ReadOnly Property DateCompleted() As Date
        Get
            Return dteDateCompleted
        End Get
    End Property

    ReadOnly Property UDFField() As String
        Get
            Return strUDFField
        End Get
    End Property

    ReadOnly Property UDFValue() As String
        Get
            Return strUDFValue
        End Get
    End Property

    ReadOnly Property History() As DataView
        Get
            Return dvwHistory
        End Get
    End Property

    ReadOnly Property DateDeleted() As Date
        Get
            Return dteDateDeleted
        End Get
    End Property

    ReadOnly Property DeletedBy() As String
        Get
            Return strDeletedBy
        End Get
    End Property

    Public Sub New(ByVal intType As DeletedItemType)

        ' The display name and procedure name are handed to the base object.
        MyBase.New("Deleted Item", "tellera_RES_DeletedItem")

        intItemType = intType

    End Sub

    Public Overrides Sub Load(ByVal intID As Integer)

        Dim cmpData As New Common.DataAccessComponent

        With cmpData

            Dim pc As SqlClient.SqlParameterCollection

            pc = .ParameterCollection

            ' The procedure receives the type so it can return the row shape that the Select Case
            ' below expects.
            pc.Add("@Type", SqlDbType.Int).Value = intItemType
            pc.Add("@ID", SqlDbType.Int).Value = intID

            Dim dtr As DataTableReader

            dtr = .ExecuteReader(StoredProcedure, pc)

            ' Only the first row is read. If there is no row, every field keeps its earlier value,
            ' but the history is still queried.
            If dtr.Read() Then

                Select Case intItemType

                    ' Reminders and comments share the same tickler columns.
                    Case DeletedItemType.Reminder, DeletedItemType.Comment
                        strTicklerType = Nz(dtr("TicklerType"), String.Empty)
                        strDescription = Nz(dtr("Description"), String.Empty)
                        strResponsibleUser = Nz(dtr("ResponsibleUser"), String.Empty)
                        dteDateDue = Nz(dtr("DateDue"), Nothing)
                        dteDateCompleted = Nz(dtr("DateCompleted"), Nothing)
                        strNotes = Nz(dtr("Notes"), String.Empty)

                    ' UDF rows supply only the field name and its value.
                    Case DeletedItemType.UDF
                        strUDFField = Nz(dtr("FieldName"), String.Empty)
                        strUDFValue = Nz(dtr("FieldValue"), String.Empty)

                End Select

                ' Audit values live on the base object rather than in this class.
                MyBase.DateAdded = Nz(dtr("DateAdded"), String.Empty)
                MyBase.AddedBy = Nz(dtr("AddedBy"), String.Empty)
                MyBase.DateChanged = Nz(dtr("DateChanged"), String.Empty)
                MyBase.ChangedBy = Nz(dtr("ChangedBy"), String.Empty)

                dteDateDeleted = Nz(dtr("DateDeleted"), Nothing)
                strDeletedBy = Nz(dtr("DeletedBy"), String.Empty)

            End If

            ' The reader is closed before the history lookup issues its own query.
            dtr.Close()

            Select Case intItemType

                Case DeletedItemType.Reminder
                    dvwHistory = LocalList.History(Constants.ParentType.Reminder, intID, False)

                Case DeletedItemType.Comment
                    ' Comment history is looked up under the DeletedComment parent type, while
                    ' reminders use Reminder.
                    dvwHistory = LocalList.History(Constants.ParentType.DeletedComment, intID, False)

            End Select

            ' The data component is disposed once both the row and the history have been read.
            .Dispose()
            cmpData = Nothing
            pc = Nothing
            dtr = Nothing

        End With

    End Sub

    Public Overrides Function Delete(ByVal intID As Integer) As Boolean

    End Function

    ''' <summary>
    ''' This makes no database call and returns True.
    ''' </summary>
    Public Overrides Function Save() As Boolean

        Return True

    End Function

End Class
