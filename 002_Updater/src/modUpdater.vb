''' <summary>
''' Objects the Updater's forms share.
''' </summary>
Friend Module modUpdater

    ''' <summary>The Updater's strings (UpdaterStrings.resx), read by key.</summary>
    Friend rm As New Global.System.Resources.ResourceManager("Updater.UpdaterStrings", GetType(modUpdater).Assembly)

End Module
