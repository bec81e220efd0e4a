Imports System.Runtime.InteropServices

''' <summary>
''' The Windows shell's change notification, declared from shell32.dll.
''' </summary>
Public Class ExplorerTools

    ''' <summary>
    ''' SHChangeNotify from shell32 tells the shell that something changed so it refreshes its
    ''' views.
    ''' </summary>
    <DllImport("shell32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Public Shared Sub SHChangeNotify(wEventId As HChangeNotifyEventID, uFlags As HChangeNotifyFlags, dwItem1 As IntPtr, dwItem2 As IntPtr)
    End Sub

    Public Enum HChangeNotifyEventID As Integer
        ''' <summary>
        ''' Reports a change in file type associations; with SHCNF_IDLIST, dwItem1 and dwItem2 are
        ''' read as item ID lists.
        ''' </summary>
        SHCNE_ASSOCCHANGED = &H8000000
    End Enum

    <Flags()>
    Public Enum HChangeNotifyFlags As UInteger
        SHCNF_IDLIST = &H0
    End Enum

End Class
