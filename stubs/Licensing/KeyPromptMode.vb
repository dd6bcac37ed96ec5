' Stands in for the program's licence component (its prompt modes). No licence key exists, so
' every licence check refuses.

Public Enum KeyPromptMode
    Standard
    Extended
    Confirm
    Decrypt
    Password
    File
    Registry
    ServiceCode
End Enum
