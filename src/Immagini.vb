''' <summary>
''' The images and colours of the windows. FormSplash sets the button images from the icon shape and
''' the colours and brushes from the version JSON; the images it doesn't set are the IFIF, switch,
''' SD-card and update pictures below.
''' </summary>
Public Module Immagini

    Public Const TONDA As Byte = 0
    Public Const QUADRATA As Byte = 1
    Public FORMA_ICONE As Byte = TONDA

    Public IMG_ATLV, IMG_BACK, IMG_CLEARSERV, IMG_EXIT, IMG_HELP, IMG_INFO, IMG_LCN, IMG_LOAD, IMG_LOCK As Image
    Public IMG_MAUDIO, IMG_OFFLINE, IMG_OK, IMG_PRINT, IMG_PRIORITY, IMG_READ, IMG_READ_G, IMG_REMUX As Image
    Public IMG_RESET, IMG_SAVE, IMG_SCAN, IMG_TV, IMG_UPDATE, IMG_WIZARD, IMG_WRITE, IMG_WRITE_G As Image
    Public IMG_IFIF_READ As Image = My.Resources.ifif_Read_70x70
    Public IMG_IFIF_WRITE As Image = My.Resources.ifif_Write_70x70
    Public IMG_SWITCH As Image = My.Resources.switchV_70x70
    Public IMG_SDCARD As Image = My.Resources.sdcard_85x85
    Public IMG_UPDT_UC As Image = My.Resources.uC_250x155
    Public IMG_UPDT_FLASH As Image = My.Resources.flash_300x300

    Public BACK_COLOR As Color = Color.White
    Public FORE_COLOR As Color = Color.Black
    Public SECOND_COLOR As Color = Color.Silver
    Public TRANSPARENCY_COLOR As Color = Color.Magenta
    Public BACK_BRUSH_SELECTED, BACK_BRUSH_DESELECTED, FORE_BRUSH_SELECTED, FORE_BRUSH_DESELECTED As Brush

End Module
