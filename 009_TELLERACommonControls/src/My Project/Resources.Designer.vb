Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The part's own images, read from Resources.resx beside this file (blank placeholders).
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("TELLERA.Common.Controls.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Alert() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Alert", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Attachment() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Attachment", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BillingReference() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BillingReference", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BillingReferenceAllocation() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BillingReferenceAllocation", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Blank() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Blank", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Browser() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Browser", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Calculation() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Calculation", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Comment() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Comment", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CommentDeleted() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CommentDeleted", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Contact() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Contact", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Drawing() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Drawing", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Email() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Email", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FolderClosed() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FolderClosed", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FolderClosedCancelled() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FolderClosedCancelled", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FolderClosedCancelledDisabled() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FolderClosedCancelledDisabled", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FolderClosedDeleted() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FolderClosedDeleted", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FolderClosedDeletedDisabled() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FolderClosedDeletedDisabled", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FolderClosedDisabled() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FolderClosedDisabled", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FolderClosedSO() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FolderClosedSO", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FolderClosedSODisabled() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FolderClosedSODisabled", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Group() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Group", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GroupBad() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GroupBad", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GroupWarning() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GroupWarning", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property History() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("History", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Item() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Item", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ItemDeleted() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ItemDeleted", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NewContact() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NewContact", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PONumber() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PONumber", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Properties() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Properties", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Reminder() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Reminder", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ReminderDeleted() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ReminderDeleted", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Selection() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Selection", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Transaction() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Transaction", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UDF() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("UDF", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UDFDeleted() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("UDFDeleted", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WebRequestDetail() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("WebRequestDetail", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WebUser() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("WebUser", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
