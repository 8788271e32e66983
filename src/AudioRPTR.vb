''' <summary>
''' Starts the same external audio repeater program as two independent processes, each kept in its
''' own field.
''' </summary>
Module AudioRPTR
    Dim p1 As New Process
    Dim p2 As New Process
    Public Sub Modulace()
        p1.StartInfo.FileName = "c:\Audio_repeater\audiorepeater.exe"
        p1.Start()
    End Sub

    Public Sub AudiovystupUSB()
        p2.StartInfo.FileName = "c:\Audio_repeater\audiorepeater.exe"
        p2.Start()
    End Sub

End Module
