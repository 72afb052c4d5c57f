' Bundles four settable values with no validation: two strings that start empty and two references
' that stay Nothing until assigned.
Imports System.Data.OracleClient
Public Class EvreNiaData

    Private mcode_security As String = ""
    Public Property code_security() As String
        Get
            Return Me.mcode_security
        End Get
        Set(ByVal value As String)
            Me.mcode_security = value
        End Set
    End Property
    Private mstrSQL As String = ""
    Public Property strSQL() As String
        Get
            Return Me.mstrSQL
        End Get
        Set(ByVal value As String)
            Me.mstrSQL = value
        End Set
    End Property
    ''' <summary>
    ''' Accepts any object, so readers must check for Nothing and cast it themselves.
    ''' </summary>
    Private mparam As Object
    Public Property param() As Object
        Get
            Return Me.mparam
        End Get
        Set(ByVal value As Object)
            Me.mparam = value
        End Set
    End Property
    ''' <summary>
    ''' Never created here; the setter keeps the caller's dictionary reference, so later changes by
    ''' the caller show through.
    ''' </summary>
    Private mparamlist As Dictionary(Of String, Object)
    Public Property paramlist() As Dictionary(Of String, Object)
        Get
            Return Me.mparamlist
        End Get
        Set(ByVal value As Dictionary(Of String, Object))
            Me.mparamlist = value
        End Set
    End Property

End Class
