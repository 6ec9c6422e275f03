Namespace Global.TMS.GUI.Control

    ''' <summary>The colour scheme a CButton was designed with (names as the designers spell them).</summary>
    Public Enum buttonColor
        [Default]
        Normal
        Primary
        success
        danger
        other
        White
        black
        Gray
        Green
        Blue
        BrightBlue
        BrightBrown
        fullBlue
        Add
        addButton
        Del
        Delete
        deleteButton
        Refresh
        searchButton
        defaultbutton
        普通
    End Enum

End Namespace
