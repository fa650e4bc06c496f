''' <summary>
''' Supplies the default value for each setting as a two-element string pair, with the SettingKey
''' member's name first and its default text second. Because the key comes from the enum's ToString,
''' renaming a SettingKey member changes the key text stored here. Numbers and booleans such as
''' "184", "85" and "true" are kept as strings, so whoever reads a default must parse it. The array
''' is Shared, so it is read without creating an instance.
''' </summary>
Public Class SettingDefaults

    Public Shared Values()() As String = _
        {New String() {SettingKey.WindowPlacement.ToString, "0,0,0,0"}, _
         New String() {SettingKey.AlbumPaneWidth.ToString, "184"}, _
         New String() {SettingKey.DetailsPaneWidth.ToString, "312"}, _
         New String() {SettingKey.ImportFilterIndex.ToString, "1"}, _
         New String() {SettingKey.ShowStatusDetails.ToString, "true"}, _
         New String() {SettingKey.CloseAfterUpload.ToString, "true"}, _
         New String() {SettingKey.MaintainExifInfo.ToString, "true"}, _
         New String() {SettingKey.PublishPhotoSize.ToString, "500"}, _
         New String() {SettingKey.PublishPhotoQuality.ToString, "85"}, _
         New String() {SettingKey.EmailSubject.ToString, "New photos are available"}, _
         New String() {SettingKey.ServiceLocation.ToString, "http://localhost/FotoVisionVB"}, _
         New String() {SettingKey.ServiceTimeout.ToString, "90"}, _
         New String() {SettingKey.PromptFileDelete.ToString, "true"}, _
         New String() {SettingKey.PromptInitialMessage.ToString, "true"}}

End Class
