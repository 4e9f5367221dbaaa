' Declares the string and double-word registry value type codes, both as constants and as an
' enumeration.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32
Module modRegistry
    Public Const REG_SZ = 1
    Public Const REG_DWORD = 4

    Public Enum RegistryValueKind
        REG_SZ = 1
        REG_DWORD = 4
    End Enum
End Module
