''' <summary>
''' Tree node for one group that builds a fixed set of category children and labels them with item
''' counts from the database. The constructor marks it as a parent, which through the base
''' ParentNode setter adds a BlankNode placeholder, gives it the Active status image and sets
''' Refresh so that the first BuildChildNodes call creates the children. UpdateCounts queries counts
''' by the ID property and rewrites the text of each category child, so it only has an effect after
''' BuildChildNodes; before that, the only child is the placeholder, which it leaves alone.
''' </summary>
Public Class GroupNode
    Inherits GroupNavigatorNode

    Private intStatusID As Constants.GroupStatus
    Private strGroupName As String
    Public Property ID As Int32

    Property GroupName() As String
        Get
            Return strGroupName
        End Get
        Set(ByVal Value As String)
            ' The node's text always mirrors the group name.
            strGroupName = Value
            Me.Text = strGroupName
        End Set
    End Property

    Property StatusID() As Constants.GroupStatus
        Get
            Return intStatusID
        End Get
        Set(ByVal Value As Constants.GroupStatus)
            intStatusID = Value
            ' Each of the three statuses picks its own image; any other value keeps the previous
            ' ImageIndex.
            Select Case intStatusID
                Case Constants.GroupStatus.Active
                    Me.ImageIndex = TELLERA.Common.Constants.TreeViewImageIndex.ActiveContact
                Case Constants.GroupStatus.Delinquent
                    Me.ImageIndex = TELLERA.Common.Constants.TreeViewImageIndex.DelinquentContact
                Case Constants.GroupStatus.Prospect
                    Me.ImageIndex = TELLERA.Common.Constants.TreeViewImageIndex.ProspectContact
            End Select

            ' The selected image is kept the same as the unselected one.
            Me.SelectedImageIndex = Me.ImageIndex

        End Set
    End Property

    Sub New()

        ' ParentNode is set while the node has no children, so the setter adds the placeholder.
        Me.ParentNode = True
        Me.StatusID = Constants.GroupStatus.Active
        Me.Refresh = True

    End Sub

    ''' <summary>
    ''' Rebuilds only while Refresh is True and never resets it, so every call made while it is True
    ''' clears and recreates the children, removing the BlankNode placeholder. Seven category nodes
    ''' are always added; the billing reference and PO number nodes need the Catering license key,
    ''' and the web user node needs a WebUserLimit above zero.
    ''' </summary>
    Public Overrides Sub BuildChildNodes()

        If Refresh Then

            Me.Nodes.Clear()
            Me.Nodes.Add(New GroupContactNode)
            Me.Nodes.Add(New GroupReminderNode)
            Me.Nodes.Add(New GroupCommentNode)
            Me.Nodes.Add(New GroupAttachmentNode)
            Me.Nodes.Add(New GroupUserDefinedFieldNode)
            Me.Nodes.Add(New GroupReservationNode)
            Me.Nodes.Add(New GroupCalculationNode)

            If TELLERA.Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Catering) Then
                Me.Nodes.Add(New GroupBillingReferenceNode)
                Me.Nodes.Add(New GroupPONumberNode)
            End If

            If TELLERA.Common.Globals.Variables.TELLERASettings.WebUserLimit > 0 Then
                Me.Nodes.Add(New GroupWebUserNode)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Reads one row of counts for this group, with old reservations excluded, and labels each
    ''' known child type with its count when it is nonzero: a ReminderCount of 3 gives "Reminders
    ''' (3)", and 0 gives plain "Reminders". Only the first result row is read, so the procedure
    ''' must return at least one.
    ''' </summary>
    Sub UpdateCounts()

        Dim dacData As New DataAccessComponent
        Dim prmParams As SqlClient.SqlParameterCollection
        Dim ndeTreeNode As GroupNavigatorNode
        Dim dvwResults As DataView

        prmParams = dacData.ParameterCollection
        prmParams.Add("@GroupID", SqlDbType.Int).Value = Me.ID
        prmParams.Add("@ShowOldReservations", SqlDbType.Bit).Value = False

        dvwResults = dacData.Retrieve("tellera_RES_GroupItemCounts", prmParams)

        For Each ndeTreeNode In Me.Nodes

            If TypeOf ndeTreeNode Is GroupReminderNode Then
                If dvwResults(0).Item("ReminderCount") = 0 Then
                    ndeTreeNode.Text = "Reminders"
                Else
                    ndeTreeNode.Text = "Reminders (" & dvwResults(0).Item("ReminderCount") & ")"
                End If
            ElseIf TypeOf ndeTreeNode Is GroupCommentNode Then
                If dvwResults(0).Item("CommentCount") = 0 Then
                    ndeTreeNode.Text = "Comments"
                Else
                    ndeTreeNode.Text = "Comments (" & dvwResults(0).Item("CommentCount") & ")"
                End If
            ElseIf TypeOf ndeTreeNode Is GroupAttachmentNode Then
                If dvwResults(0).Item("AttachmentCount") = 0 Then
                    ndeTreeNode.Text = "Attachments"
                Else
                    ndeTreeNode.Text = "Attachments (" & dvwResults(0).Item("AttachmentCount") & ")"
                End If
            ElseIf TypeOf ndeTreeNode Is GroupUserDefinedFieldNode Then
                If dvwResults(0).Item("UDFCount") = 0 Then
                    ndeTreeNode.Text = "User Defined Fields"
                Else
                    ndeTreeNode.Text = "User Defined Fields (" & dvwResults(0).Item("UDFCount") & ")"
                End If
            ElseIf TypeOf ndeTreeNode Is GroupReservationNode Then
                If dvwResults(0).Item("ReservationCount") = 0 Then
                    ndeTreeNode.Text = "Reservations"
                Else
                    ndeTreeNode.Text = "Reservations (" & dvwResults(0).Item("ReservationCount") & ")"
                End If
            ElseIf TypeOf ndeTreeNode Is GroupContactNode Then
                If dvwResults(0).Item("ContactCount") = 0 Then
                    ndeTreeNode.Text = "Contacts"
                Else
                    ndeTreeNode.Text = "Contacts (" & dvwResults(0).Item("ContactCount") & ")"
                End If
            ElseIf TypeOf ndeTreeNode Is GroupCalculationNode Then
                If dvwResults(0).Item("CalculationCount") = 0 Then
                    ndeTreeNode.Text = "Calculations"
                Else
                    ndeTreeNode.Text = "Calculations (" & dvwResults(0).Item("CalculationCount") & ")"
                End If
            ElseIf TypeOf ndeTreeNode Is GroupBillingReferenceNode Then
                ' Billing reference and PO number labels use the configured plural titles rather
                ' than fixed text, the same title GroupPONumberNode sets when it is constructed.
                If dvwResults(0).Item("BillingReferenceCount") = 0 Then
                    ndeTreeNode.Text = TELLERA.Common.Globals.Variables.TELLERASettings.BillingReferenceTitlePlural
                Else
                    ndeTreeNode.Text = TELLERA.Common.Globals.Variables.TELLERASettings.BillingReferenceTitlePlural & " (" & dvwResults(0).Item("BillingReferenceCount") & ")"
                End If
            ElseIf TypeOf ndeTreeNode Is GroupPONumberNode Then
                If dvwResults(0).Item("PONumberCount") = 0 Then
                    ndeTreeNode.Text = TELLERA.Common.Globals.Variables.TELLERASettings.PONumberTitlePlural
                Else
                    ndeTreeNode.Text = TELLERA.Common.Globals.Variables.TELLERASettings.PONumberTitlePlural & " (" & dvwResults(0).Item("PONumberCount") & ")"
                End If
            ElseIf TypeOf ndeTreeNode Is GroupWebUserNode Then
                If dvwResults(0).Item("WebUserCount") = 0 Then
                    ndeTreeNode.Text = "Everyday Users"
                Else
                    ndeTreeNode.Text = "Everyday Users (" & dvwResults(0).Item("WebUserCount") & ")"
                End If
            End If

        Next

        dvwResults.Dispose()
        dacData.Dispose()

        dvwResults = Nothing
        dacData = Nothing
        prmParams = Nothing

    End Sub

End Class
