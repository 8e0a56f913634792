' Edit form for a WebTranslation: FillForm copies its Description and Culture into a text box and
' a culture combo box, and GetFieldValues writes them back. The combo's choices come from every
' culture that .NET reports, each row pairing the culture name with its display name, sorted by
' display name.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmWebTranslationEdit

  Protected Overrides Sub FillForm()

    Try
      Cursor = Cursors.WaitCursor
      MyBase.FillForm()
      txtDescription.Text = CType(TELLERAObject, WebTranslation).Description
      cboCulture.SelectedValue = CType(TELLERAObject, WebTranslation).Culture
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    Finally
      ' Runs even when filling fails and the handler has reported the error, so the wait cursor
      ' never stays on.
      Cursor = Cursors.Default
    End Try

  End Sub


  Protected Overrides Sub GetFieldValues()

    MyBase.GetFieldValues()
    CType(TELLERAObject, WebTranslation).Description = txtDescription.Text
    CType(TELLERAObject, WebTranslation).Culture = cboCulture.CheckValueSelected

  End Sub

  Protected Overrides Sub SetFieldDataSources()

    MyBase.SetFieldDataSources()
    cboCulture.DataSource = WebCultures()

  End Sub

  ''' <summary>
  ''' Builds a fresh table on each call; a row might hold ID "fr-FR" with that culture's DisplayName
  ''' as Description.
  ''' </summary>
  Private Function WebCultures() As DataView

    Dim tblCultures As New DataTable("Data")
    Dim rowCulture As DataRow
    Dim cinfos() As Globalization.CultureInfo

    cinfos = System.Globalization.CultureInfo.GetCultures(Globalization.CultureTypes.AllCultures)

    tblCultures.Columns.Add("Description", Type.GetType("System.String"))
    tblCultures.Columns.Add("ID", Type.GetType("System.String"))

    For i As Integer = 0 To cinfos.Length - 1

      rowCulture = tblCultures.NewRow()
      rowCulture("ID") = cinfos(i).ToString
      rowCulture("Description") = cinfos(i).DisplayName
      tblCultures.Rows.Add(rowCulture)

    Next

    ' Sorting by Description orders the list by display name rather than by culture code.
    Return New DataView(tblCultures) With {.Sort = "Description"}

  End Function


End Class
