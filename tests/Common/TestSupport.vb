' Helpers shared by every test project (linked in by tests/Directory.Build.props).

' The parts share process-wide singletons (register maps, wrappers, controller, the simulated
' dongle) and the Windows Forms message loop, so test classes run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the message boxes that the code under test opens, as a user would: while it lives, a
''' timer on the test's thread closes every open MessageBoxForm with OK. Closed counts them.
''' </summary>
Public Class MsgBoxCloser
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 150}
    Public Property Closed As Integer

    Public Sub New()
        AddHandler _timer.Tick, AddressOf CloseBoxes
        _timer.Start()
    End Sub

    Private Sub CloseBoxes(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                f.DialogResult = DialogResult.OK
                f.Close()
                Closed += 1
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class

''' <summary>A fresh folder under the system's temporary folder, removed on Dispose.</summary>
Public Class TempFolder
    Implements IDisposable

    Public ReadOnly Property Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "pmicgui_test_" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        IO.Directory.CreateDirectory(Path)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If IO.Directory.Exists(Path) Then IO.Directory.Delete(Path, True)
    End Sub
End Class
