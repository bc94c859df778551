Imports System.Configuration
Imports System.Data.Common
Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the screens as a user does: a fresh database, a shown screen, clicks. A WinForms Timer
''' closes every message box that opens meanwhile and keeps its text in Messages.
''' </summary>
Public Module Ui
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>Deletes the tests' database file, so that the next connection creates it from the schema.</summary>
    Public Sub NewDatabase()
        Dim builder As New DbConnectionStringBuilder With {.ConnectionString = ConfigurationManager.ConnectionStrings("ESS").ConnectionString}
        File.Delete(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, CStr(builder("Data Source"))))
    End Sub

    ''' <summary>Shows the screen, so that its Load runs, and returns it.</summary>
    Public Function Show(Of T As Form)(screen As T) As T
        Run(AddressOf screen.Show)
        Return screen
    End Function

    Public Sub Click(button As Button)
        Run(AddressOf button.PerformClick)
    End Sub

    ''' <summary>
    ''' Runs action with message boxes closed as they open. When action opens a modal dialog,
    ''' inDialog runs once inside it.
    ''' </summary>
    Public Sub Run(action As Action, Optional inDialog As Action = Nothing)
        Messages.Clear()
        Using timer As New Timer With {.Interval = 20}
            AddHandler timer.Tick,
                Sub()
                    For Each form In Application.OpenForms.Cast(Of Form)().ToList()
                        If form.GetType().Name = "MessageBoxForm" Then
                            Messages.Add(CStr(form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)))
                            form.Close()
                        ElseIf form.Modal AndAlso inDialog IsNot Nothing Then
                            form.BeginInvoke(inDialog)
                            inDialog = Nothing
                        End If
                    Next
                End Sub
            timer.Start()
            action()
            Application.DoEvents()
        End Using
    End Sub
End Module
