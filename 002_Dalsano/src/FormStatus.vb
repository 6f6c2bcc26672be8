Imports Digital.Forms

''' <summary>
''' The names the forms give to FrmBase's Status values (FormManager.Status*: 0 read, 1 new,
''' 2 modify, 3 find, 4 grid) and to its ButtonsClick indexes (FormManager.Id*). The pairs the forms
''' test together tell the value: idle states (0, 3) against editing states (1, 2).
''' </summary>
Public Enum FormStatus
    None = FormManager.StatusRead
    Insert = FormManager.StatusNew
    EditInsert = FormManager.StatusNew
    NewData = FormManager.StatusNew
    Edit = FormManager.StatusModify
    EditUpdate = FormManager.StatusModify
    ModifyData = FormManager.StatusModify
    Find = FormManager.StatusFind
    Search = FormManager.StatusFind
    View = FormManager.StatusFind
End Enum

Public Enum FormStatusEnum
    [ReadOnly] = FormManager.StatusRead
    AddNew = FormManager.StatusNew
    Edit = FormManager.StatusModify
End Enum

Public Enum EditorStatus
    Empty = FormManager.StatusRead
    Inserted = FormManager.StatusNew
    Modify = FormManager.StatusModify
    Insert = FormManager.StatusFind
End Enum

Public Enum DataStatus
    None = FormManager.StatusRead
End Enum

Public Enum FormEvents
    Find = FormManager.IdFind
End Enum

Public Enum EditorButton
    NewRecord = FormManager.IdNew
End Enum
