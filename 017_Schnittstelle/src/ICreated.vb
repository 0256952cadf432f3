' Defines a contract for types that expose a read-only creation timestamp.
Option Strict On

Imports System

Namespace Schnittstelle
    Public Interface ICreated
        ReadOnly Property Created() As DateTime
    End Interface
End Namespace
