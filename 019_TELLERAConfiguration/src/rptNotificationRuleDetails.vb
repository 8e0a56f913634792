' Lets a caller adjust the report's heading, building group header visibility, description indent
' and font size by setting write-only properties before it runs.
Imports System.ComponentModel
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

''' <summary>
''' <para>This report requires to populate columns : Building, Description</para> 
''' </summary>
Public Class rptNotificationRuleDetails

    Public WriteOnly Property ShowBuildingHeader() As Boolean
        Set(ByVal value As Boolean)
            ' Setting this to False hides the building group header but leaves txtDescription
            ' where it was; only True moves it, to a left offset of 0.188.
            ghBuildings.Visible = value

            If (value) Then
                txtDescription.Left = 0.188
            End If
        End Set
    End Property

    Public WriteOnly Property HeaderText() As String
        Set(ByVal value As String)
            lblHeader.Text = value
        End Set
    End Property

    Public WriteOnly Property SmallFont As Boolean
        Set(value As Boolean)
            ' False leaves every font unchanged. True keeps each control's font family and sets
            ' size 8: bold header, italic building, regular description.
            If (value) Then
                lblHeader.Font = New System.Drawing.Font(lblHeader.Font.FontFamily, 8, System.Drawing.FontStyle.Bold)
                txtBuilding.Font = New System.Drawing.Font(txtBuilding.Font.FontFamily, 8, System.Drawing.FontStyle.Italic)
                txtDescription.Font = New System.Drawing.Font(txtDescription.Font.FontFamily, 8, System.Drawing.FontStyle.Regular)
            End If
        End Set
    End Property

End Class
