''' <summary>
''' Lets callers drive any record editor: add, load by ID, find, validate, save.
''' </summary>
Public Interface IHMSData

    Function SaveData() As Boolean
    Sub LoadData(ByVal ID As Integer)
    Function DataValidation() As Boolean
    Property ActionMode As FormAction
    Property ID As Integer
    Sub AddNew()
    Sub FindData()
    Sub BackView()

End Interface
