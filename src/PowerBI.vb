' Declares an empty standard module, which adds no callable members to the program.
Imports System.Security.Cryptography

Module PowerBI

End Module
