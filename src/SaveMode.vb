''' <summary>
''' How OperationsForm saves a team tab's times: Start records a start, Finish an end (only Finish
''' has its own branch in UpdateTabTimes and LoadTabRows). Insert is the start that Avvia records,
''' Edit the end that Acquisisci dati records after reading the helmets.
''' </summary>
Public Enum SaveMode
    Start = 0
    Finish = 1
    Insert = Start
    Edit = Finish
End Enum
