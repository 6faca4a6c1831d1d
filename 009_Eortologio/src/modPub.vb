''' <summary>
''' The library's shared state, set up by the host before it opens frmEortologio: the error handler,
''' the folder of the files, the settings and the calendar of the chosen language.
''' </summary>
Public Module modPub
    ''' <summary>The host's error handler.</summary>
    Public PubErr As GenLib.cErrorHandling
    ''' <summary>The folder that holds the settings file and the calendar files.</summary>
    Public PubAppPath As String
    Public pubSettingsFile As String
    Public pubEortologioFile As String
    Public PubSettings As cSettingsControler
    Public PubEortes As cEortesControler

    ''' <summary>
    ''' The calendar table: kind; date as day/month, or days from Orthodox Easter for Kiniti; names;
    ''' optionally the days from Easter a fixed name day moves to when it falls on or before Easter.
    ''' </summary>
    Private ReadOnly PinakasEortwn() As String = {
        "Onomastiki;1/1;Βασίλειος, Βασιλική", "Onomastiki;7/1;Ιωάννης, Ιωάννα", "Onomastiki;17/1;Αντώνιος, Αντωνία",
        "Onomastiki;18/1;Αθανάσιος, Αθανασία", "Onomastiki;20/1;Ευθύμιος", "Onomastiki;25/1;Γρηγόριος",
        "Onomastiki;10/2;Χαράλαμπος, Χαραλαμπία", "Onomastiki;11/2;Βλάσιος", "Onomastiki;25/3;Ευάγγελος, Ευαγγελία",
        "Onomastiki;23/4;Γεώργιος, Γεωργία;1", "Onomastiki;25/4;Μάρκος", "Onomastiki;5/5;Ειρήνη",
        "Onomastiki;21/5;Κωνσταντίνος, Ελένη", "Onomastiki;29/6;Πέτρος, Παύλος", "Onomastiki;1/7;Κοσμάς, Δαμιανός",
        "Onomastiki;17/7;Μαρίνα", "Onomastiki;20/7;Ηλίας", "Onomastiki;24/7;Χριστίνα", "Onomastiki;26/7;Παρασκευή",
        "Onomastiki;27/7;Παντελεήμων", "Onomastiki;6/8;Σωτήριος, Σωτηρία", "Onomastiki;15/8;Μαρία, Παναγιώτης, Δέσποινα",
        "Onomastiki;14/9;Σταύρος, Σταυρούλα", "Onomastiki;17/9;Σοφία", "Onomastiki;18/10;Λουκάς",
        "Onomastiki;26/10;Δημήτριος, Δήμητρα", "Onomastiki;8/11;Μιχαήλ, Γαβριήλ, Άγγελος", "Onomastiki;14/11;Φίλιππος",
        "Onomastiki;25/11;Αικατερίνη", "Onomastiki;30/11;Ανδρέας", "Onomastiki;4/12;Βαρβάρα",
        "Onomastiki;6/12;Νικόλαος, Νικολέτα", "Onomastiki;9/12;Άννα", "Onomastiki;12/12;Σπυρίδων",
        "Onomastiki;25/12;Χρήστος", "Onomastiki;27/12;Στέφανος, Στεφανία",
        "Thriskeftiki;6/1;Θεοφάνεια", "Thriskeftiki;30/1;Τριών Ιεραρχών", "Thriskeftiki;2/2;Υπαπαντή του Κυρίου",
        "Thriskeftiki;25/3;Ευαγγελισμός της Θεοτόκου", "Thriskeftiki;6/8;Μεταμόρφωση του Σωτήρος",
        "Thriskeftiki;15/8;Κοίμηση της Θεοτόκου", "Thriskeftiki;14/9;Ύψωση του Τιμίου Σταυρού",
        "Thriskeftiki;25/12;Χριστούγεννα", "Thriskeftiki;26/12;Σύναξη της Θεοτόκου",
        "Ethniki;1/1;Πρωτοχρονιά", "Ethniki;25/3;Εθνική Εορτή", "Ethniki;1/5;Πρωτομαγιά", "Ethniki;28/10;Επέτειος του Όχι",
        "Pagosmia;8/3;Παγκόσμια Ημέρα της Γυναίκας", "Pagosmia;20/3;Παγκόσμια Ημέρα Στοματικής Υγείας",
        "Pagosmia;7/4;Παγκόσμια Ημέρα Υγείας", "Pagosmia;5/6;Παγκόσμια Ημέρα Περιβάλλοντος",
        "Kiniti;-48;Καθαρά Δευτέρα", "Kiniti;-8;Σάββατο του Λαζάρου", "Kiniti;-7;Κυριακή των Βαΐων",
        "Kiniti;-2;Μεγάλη Παρασκευή", "Kiniti;-1;Μεγάλο Σάββατο", "Kiniti;0;Πάσχα", "Kiniti;1;Δευτέρα του Πάσχα",
        "Kiniti;5;Ζωοδόχου Πηγής", "Kiniti;7;Κυριακή του Θωμά", "Kiniti;39;Ανάληψη", "Kiniti;49;Πεντηκοστή",
        "Kiniti;50;Αγίου Πνεύματος"}

    ''' <summary>Sets pubSettingsFile in PubAppPath and creates it empty when missing.</summary>
    Public Sub CreateSettingsFile()
        Directory.CreateDirectory(PubAppPath)
        pubSettingsFile = Path.Combine(PubAppPath, "EortologioSettings.xml")
        If Not File.Exists(pubSettingsFile) Then Call New XDocument(New XElement("Settings")).Save(pubSettingsFile)
    End Sub

    ''' <summary>
    ''' Sets pubEortologioFile for the language and, when missing, creates it from the table (the
    ''' names are Greek for every language).
    ''' </summary>
    Public Sub CreateEortologioFileByISOLang(ByVal ISOLang As String)
        Directory.CreateDirectory(PubAppPath)
        pubEortologioFile = Path.Combine(PubAppPath, "Eortologio." & ISOLang & ".xml")
        If File.Exists(pubEortologioFile) Then Exit Sub

        Dim root As New XElement("Eortologio", New XAttribute("Lang", ISOLang))
        For Each grammi As String In PinakasEortwn
            Dim p() As String = grammi.Split(";"c)
            Dim e As New XElement("Eorti", New XAttribute("Eidos", p(0)), New XAttribute("Onoma", p(2)))
            If p(0) = cEortesControler.EIDOS_KINITI Then
                e.Add(New XAttribute("ApoPascha", p(1)))
            Else
                Dim dm() As String = p(1).Split("/"c)
                e.Add(New XAttribute("Mera", dm(0)), New XAttribute("Minas", dm(1)))
            End If
            If p.Length > 3 Then e.Add(New XAttribute("MetaToPascha", p(3)))
            root.Add(e)
        Next
        Call New XDocument(root).Save(pubEortologioFile)
    End Sub
End Module
