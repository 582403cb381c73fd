Imports System.IO
Imports System.Xml

''' <summary>
''' The settings the forms read, kept in settings.txt (XML, root Data) in the app folder beside
''' Swatch.xml and the data file.
''' </summary>
Module SettingsFile

    Public set001, set002, set003, set004, set005, set006, set007, set008, set009, set010, set015 As String
    ''' <summary>The main window's left, top, width and height (WinLeft, WinTop, WinWidth, WinHeight).</summary>
    Public set0a, set0b, set0c, set0d As String

    ''' <summary>
    ''' Points Form1.settingsxml0 at the settings file and writes the defaults when it is missing:
    ''' the place Form1_Move falls back to, Form1's designed size, every confirmation asked, the
    ''' export format the code falls back to and the Desktop for both folders.
    ''' </summary>
    Public Sub CreateSettings()
        Form1.settingsxml0 = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), Form1.CompanyFolder, Form1.AppFolder, "settings.txt")
        If File.Exists(Form1.settingsxml0) Then Exit Sub
        Dim xNames() As String = {"WinLeft", "WinTop", "WinWidth", "WinHeight", "set001", "set002", "set003", "set004", "set005", "set006", "set007", "set008", "set009", "set010", "set015"}
        Dim xValues() As String = {"360", "240", Form1.Width, Form1.Height, "0", "", "", "2", "0", "0", "0", "0", "0", "0", "0"}
        Dim xDoc As New XmlDocument
        Dim xData As XmlNode = xDoc.AppendChild(xDoc.CreateElement("Data"))
        For i As Integer = 0 To xNames.Length - 1
            xData.AppendChild(xDoc.CreateElement(xNames(i))).InnerText = xValues(i)
        Next
        xDoc.Save(Form1.settingsxml0)
    End Sub

    Public Sub ReadSettings()
        Dim xDoc As New XmlDocument
        xDoc.Load(Form1.settingsxml0)
        Dim xRead = Function(n As String) xDoc.SelectSingleNode("Data/" & n).InnerText
        set001 = xRead("set001")
        set002 = xRead("set002")
        set003 = xRead("set003")
        set004 = xRead("set004")
        set005 = xRead("set005")
        set006 = xRead("set006")
        set007 = xRead("set007")
        set008 = xRead("set008")
        set009 = xRead("set009")
        set010 = xRead("set010")
        set015 = xRead("set015")
        set0a = xRead("WinLeft")
        set0b = xRead("WinTop")
        set0c = xRead("WinWidth")
        set0d = xRead("WinHeight")
    End Sub

End Module
