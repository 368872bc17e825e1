' The edit mode the editors read: AddRecord (1) opens them on a new record.
Public Enum ActiveMode
    AddRecord = 1
End Enum
