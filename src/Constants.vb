''' <summary>
''' Shared message texts: access errors for the Listino and Gespre archives, plus the ready and
''' please-wait status labels.
''' </summary>
Module Constants 'Per compatibilità
    Public Const ErrDBListino As String = "Problemi durante l'accesso all'archivio Listino."
    Public Const ErrDBGespre As String = "Problemi durante l'accesso all'archivio Gespre."
    Public Const ProntoMsg As String = "Pronto"
    Public Const AttendereMsg As String = "Attendere..."
End Module
