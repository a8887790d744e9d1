' Declares a structure of registration fields and one module-wide instance of it; nothing in this
' module reads or writes them.
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.PowerPacks

Module RegisterModule

#Region "Declarations"

    Structure RaaviTTCode_setting

        Dim UID As String
        Dim Code As String
        Dim RegisteredFlg As String
        Dim RegCount As Integer
        Dim BlkFlag As String
        Dim RegDate As String
        Dim SerialNumber As String

    End Structure

    ''' <summary>
    ''' Its string fields stay Nothing and RegCount stays zero until assigned.
    ''' </summary>
    Public gRegCode As RaaviTTCode_setting

    Private sModT As String

#End Region


End Module
