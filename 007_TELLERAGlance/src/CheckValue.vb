''' <summary>
''' Special values the room picker compares its combo boxes with: SelectNothing is what
''' ComboBox.CheckValueSelected gives when nothing is chosen, SelectAll the ID of the lists' "(all)" row.
''' </summary>
Public Enum CheckValue
  SelectAll = -1
  SelectNothing = -9999
End Enum
