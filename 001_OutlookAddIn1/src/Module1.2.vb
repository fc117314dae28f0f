Option Strict On
Option Explicit On

Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports XtenderSolutions.Services.TransferObjects
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Menu

Module Module1
#Region "CONSTANTS"
    ''' <summary>
    ''' Outlook DASL filter matching items flagged as having attachments.
    ''' </summary>
    Public Const AttachmentExpression As String = "urn:schemas:httpmail:hasattachment = 1"
#End Region

#Region "ENUMS"
    ''' <summary>
    ''' EventLogLevel enumeration
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum EventLogLevel As Integer
        ''' <summary>
        ''' Saved to config.ini by name through ToString, so renaming a member changes what the file
        ''' holds.
        ''' </summary>
        Standard = 1
        Debugging = 2
    End Enum
#End Region

End Module
