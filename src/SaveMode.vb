''' <summary>
''' How OperationsForm saves a team tab's times: Start and Insert record a start, Edit a change
''' after reading the helmets, Finish an end (only Finish has its own branch in UpdateTabTimes and
''' LoadTabRows).
''' </summary>
Public Enum SaveMode
    Start = 0
    Finish = 1
    Insert = 2
    Edit = 3
End Enum
