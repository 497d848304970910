Imports System.IO
Imports System.Web

Namespace Passwordstate

    Public Module Common

        ''' <summary>
        ''' The head's inline styling: the colours of the BaseColor and PageBackground classes.
        ''' </summary>
        Public Function ReturnCSSStyling() As String
            Return "<style type=""text/css"">" & vbCrLf &
                ".BaseColor { background-color: #2b3e50; color: #fff; }" & vbCrLf &
                ".PageBackground { background-color: #f5f6f7; }" & vbCrLf &
                "</style>" & vbCrLf
        End Function

        ''' <summary>
        ''' Appends one debug entry to a plain-text log in App_Data. It is called when the database
        ''' has failed, so it does not use the database.
        ''' </summary>
        Public Sub AddDebugInfoData(type As String, details As String, level As String)
            Dim logFile As String = Path.Combine(HttpRuntime.AppDomainAppPath, "App_Data", "DebugInfo.log")
            File.AppendAllText(logFile, Date.Now.ToString("s") & vbTab & level & vbTab & type & vbTab & details & Environment.NewLine)
        End Sub

    End Module

End Namespace
