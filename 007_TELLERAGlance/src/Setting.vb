''' <summary>
''' One Glance setting as frmSettingEdit shows it. GlobalSetting and ProfileSetting load and save it
''' through their own stored procedures; this holds the value, the text shown for it and its choices.
''' </summary>
Public MustInherit Class Setting
  Inherits TELLERAObject

  ' The setting's key (the Setting column), set by the Load of each subclass.
  Protected _Setting As String

  ''' <summary>
  ''' What GetSearchValue returns: the chosen item's ID and its text. An empty Value means nothing
  ''' was chosen.
  ''' </summary>
  Public Structure SearchSetting
    Public ID As Integer
    Public Value As String
  End Structure

  Public Sub New(ByVal strName As String, ByVal strStoredProcedureName As String)
    MyBase.New(strName, strStoredProcedureName)
  End Sub

  Public Property SettingDescription As String = String.Empty
  Public Property ValueType As Globals.SettingValueType
  Public Property Value As String = String.Empty
  Public Property ValueDisplay As String = String.Empty
  Public Property ValueDescription As String = String.Empty
  Public Property ComboBoxValues As String = String.Empty

  Public ReadOnly Property SettingCode As String
    Get
      Return _Setting
    End Get
  End Property

  ''' <summary>
  ''' The key the settings list is reselected by after an edit.
  ''' </summary>
  Public ReadOnly Property Instance As String
    Get
      Return _Setting
    End Get
  End Property

  ''' <summary>
  ''' The choices of a ComboBox or Search setting, as rows of Description and ID. ComboBoxValues holds
  ''' alternating IDs and descriptions separated by semicolons, so "1;Red;2;Blue" gives (1, Red) and
  ''' (2, Blue); a trailing ID without a description is dropped.
  ''' </summary>
  Public Function GetComboBoxData() As DataView
    Dim dtb As New DataTable("Data")
    dtb.Columns.Add("Description", GetType(String))
    dtb.Columns.Add("ID", GetType(String))

    Dim items() As String = ComboBoxValues.Split(";"c)
    For i As Integer = 0 To items.Length - 2 Step 2
      dtb.Rows.Add(items(i + 1), items(i))
    Next

    Return New DataView(dtb)
  End Function

  ''' <summary>
  ''' Lets the user pick one of the setting's choices. Cancelling, or a choice whose ID is not a whole
  ''' number, returns an empty SearchSetting.
  ''' </summary>
  Public Function GetSearchValue() As SearchSetting
    Dim search As New SearchSetting
    search.Value = String.Empty

    Using frm As New Form, lst As New ListBox, btnOK As New Button, btnCancel As New Button
      frm.Text = SettingDescription
      frm.FormBorderStyle = FormBorderStyle.FixedDialog
      frm.StartPosition = FormStartPosition.CenterParent
      frm.MinimizeBox = False
      frm.MaximizeBox = False
      frm.ShowInTaskbar = False
      frm.ClientSize = New Size(300, 250)

      lst.SetBounds(8, 8, 284, 200)
      lst.DisplayMember = "Description"
      lst.ValueMember = "ID"
      lst.DataSource = GetComboBoxData()

      btnOK.Text = "OK"
      btnOK.DialogResult = DialogResult.OK
      btnOK.SetBounds(136, 216, 75, 25)
      btnCancel.Text = "Cancel"
      btnCancel.DialogResult = DialogResult.Cancel
      btnCancel.SetBounds(217, 216, 75, 25)
      AddHandler lst.DoubleClick, Sub() frm.DialogResult = DialogResult.OK

      frm.Controls.AddRange(New Control() {lst, btnOK, btnCancel})
      frm.AcceptButton = btnOK
      frm.CancelButton = btnCancel

      If frm.ShowDialog() = DialogResult.OK AndAlso lst.SelectedIndex <> -1 AndAlso IsNumeric(lst.SelectedValue) Then
        search.ID = CInt(lst.SelectedValue)
        search.Value = lst.Text
      End If
    End Using

    Return search
  End Function

  ''' <summary>
  ''' Runs the core validation; with errors the list is shown and False is returned.
  ''' </summary>
  Public Overrides Function Validated() As Boolean
    MyBase.Validated()
    If ErrorList.ErrorsExist = True Then
      ErrorList.Show()
    Else
      Return True
    End If
  End Function

End Class
