''' <summary>
''' The mode a form is opened in. Add_New_Item switches on the numbers (4 new, 3 remove, 0 edit).
''' New_Purchase_Invoice and frmNew_Category test the same modes under the names at the end,
''' so those are the same values.
''' </summary>
Public Enum Mode As Integer
    EditRow = 0
    UpdateRow = 1
    [ReadOnly] = 2
    DeleteRow = 3
    NewRow = 4
    ViewOnly = 5
    PrintOnly = 6
    Adjust = 7
    ChangeAttenstion = 8
    SingleInsertMode = 9
    SearchMode = 10
    AddNew = NewRow
    AddNewMode = NewRow
    Edit = EditRow
    EditMode = EditRow
    Delete = DeleteRow
    DeleteMode = DeleteRow
    View = ViewOnly
End Enum

''' <summary>
''' What a list screen's Reporting function does with the report. frmBusiness_Balance switches on
''' the numbers 0 to 8; PRINTPREVIEW and EMAIL are frmExpanses' names for PRINTSHOW and MAIL_RECEIPT.
''' ToString names the exported files, so the names stay upper case.
''' </summary>
Public Enum Reporting As Integer
    PDF = 0
    PRINT = 1
    PRINTSHOW = 2
    CSV = 3
    IMAGE = 4
    MAIL_RECEIPT = 5
    MAIL_RECEIPT_ALSO_MESSAGE = 6
    SMS = 7
    WEBPAGE = 8
    PRINTPREVIEW = PRINTSHOW
    EMAIL = MAIL_RECEIPT
End Enum

Public Enum NotifyMode As Integer
    Email
    SMS
End Enum

''' <summary>
''' Where FlyHelp shows its beak form: at the owner control, or at the mouse cursor.
''' </summary>
Public Enum FlyOutMode As Integer
    ViaControll
    ViaCursor
End Enum

Public Enum GridDesign As Integer
    Simple
    SimpleWithHeader
    Advanced
End Enum
