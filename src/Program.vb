''' <summary>
''' Starts the table. Forms filled the handheld's screen, so the table is given the screen's working
''' area; unlike a maximized WindowState, this also holds where no window manager runs.
''' </summary>
Module Program
    Sub Main()
        ' The handheld's Tahoma, at a size whose captions Mono draws inside the 16-pixel buttons.
        PlayingField.Font = New Font("Tahoma", 8.0!)
        PlayingField.StartPosition = FormStartPosition.Manual
        PlayingField.Bounds = Screen.PrimaryScreen.WorkingArea
        Application.Run(PlayingField)
    End Sub
End Module
