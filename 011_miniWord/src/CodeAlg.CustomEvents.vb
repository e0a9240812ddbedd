Imports Microsoft.Win32
Imports System.Reflection
Imports Kennedy.ManagedHooks


Partial Module CodeAlg

#Region "Custom events"

#End Region

End Module
