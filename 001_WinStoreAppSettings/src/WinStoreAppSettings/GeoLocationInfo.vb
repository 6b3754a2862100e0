Imports System.Runtime.InteropServices
Imports W8MPCL
Imports System.Text.StringBuilder
Namespace WinStoreAppSettings
''' <summary>
''' Fills a ComboBox with every location enumerated under geo class 16, and reads or sets the user's
''' location through the kernel32 geo functions.
''' </summary>
Public Class GeoLocationInfo
    Private targetComboBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' This list is never cleared here, so each GetAllGeoLocations call appends to the entries
    ''' already collected.
    ''' </summary>
    Private geoLocations As ArrayList = New ArrayList()
    '-----------------------------------------------
    'GetGeoInfo() returns particular information about a specified location
    'GetUserDefaultLCID() is used to specifiy the geographical location of the current user
    <DllImport("kernel32", EntryPoint:="GetUserGeoID", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Private Shared Function GetUserGeoID( _
      ByVal GeoClass As Integer) As Integer
    End Function

    <DllImport("kernel32", EntryPoint:="SetUserGeoID", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Private Shared Function SetUserGeoID( _
      ByVal GeoID As Integer) As Integer
    End Function

    <DllImport("Kernel32", EntryPoint:="GetUserDefaultLCID", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Private Shared Function GetUserDefaultLCID() As Integer
    End Function


    ''' <summary>
    ''' The A entry point with Ansi marshaling fills the StringBuilder as ANSI text. cchData is its
    ''' capacity in characters.
    ''' </summary>
    <DllImport("Kernel32", EntryPoint:="GetGeoInfoA", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Private Shared Function GetGeoInfo( _
      ByVal Location As Integer, _
      ByVal GeoType As Integer, _
      ByVal lpGeoData As System.Text.StringBuilder, _
      ByVal cchData As Integer, _
      ByVal LangID As Integer) As Integer
    End Function


    '-----------------------------------------------
    'EnumSystemGeoID() returns a list of geolocations where either an int or an ID can be
    'matched.
    Public Sub New(ByVal ComboBoxControl As System.Windows.Forms.ComboBox)

        targetComboBox = ComboBoxControl
    End Sub

    <DllImport("kernel32", EntryPoint:="EnumSystemGeoID", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Private Shared Function EnumSystemGeoID( _
      ByVal GeoClass As Integer, _
      ByVal ParentGeoID As Integer, _
      ByVal lpGeoEnumProc As GeoEnumCallback) As Integer
    End Function


    ''' <summary>
    ''' EnumSystemGeoID calls back synchronously, so the delegate made by AddressOf only needs to
    ''' live for that call.
    ''' </summary>
    Private Delegate Function GeoEnumCallback(ByVal GeoID As Integer) As Boolean

#Region "Return Human readable Geolocalition translation"
    ''' <summary>
    ''' Returns the GeoFriendlyName of a location in the user's default language. A name that does
    ''' not fit in 50 characters makes GetGeoInfo fail and leaves the builder empty, so ""
    ''' comes back, just as on an exception.
    ''' </summary>
    Private Function HumanReadable(ByVal TargetGeoID As Integer) As String
        Try
            Dim Langid As Integer = GetUserDefaultLCID()
            Dim CountryName As _
                New System.Text.StringBuilder(50)
            GetGeoInfo(TargetGeoID, GeoFriendlyName, CountryName, CountryName.Capacity, Langid)

            Return CountryName.ToString()
        Catch ex As Exception

        End Try
        Return ""
    End Function

#End Region


#Region "Get All GeoLocalitions"
    Dim currentState As GeoLocationInfo.GeoState
    ' NationValue is a constant with a value of 16. It is used for tomatching 
    ' purposes later

    Private Const NationValue As Integer = 16
    Private Const GeoNation As Integer = 1
    Private Const GeoLatitude As Integer = 2
    Private Const GeoLongitude As Integer = 3
    Private Const GeoIso2 As Integer = 4
    Private Const GeoIso3 As Integer = 5
    Private Const GeoRfc1766 As Integer = 6
    Private Const GeoLcid As Integer = 7
    Private Const GeoFriendlyName As Integer = 8
    Private Const GeoOfficialName As Integer = 9
    Private Const GeoTimeZones As Integer = 10
    Private Const GeoOfficialLanguages As Integer = 11
    'Repository for machine-readable and human-readable countries
    Private Structure GeoState
        Public CurrentCID As Integer 'CurrentCID of where windows last pointing
        Public SavedCID As Integer 'Saving the value of CID of the current country

    End Structure
    ''' <summary>
    ''' Get ALL GeoLocations
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GetAllGeoLocations()
        ' The current location is captured before enumeration so that EnumGeoProc can give its
        ' entry a different separator.
        currentState.CurrentCID = _
                                GetUserGeoID(NationValue)

        'If you want to enumerate through all the available
        '16 values - regardless of whether the class supports  
        'them or not - set ParentGeoID to 0. If you want the enumeration 
        'to restrict itself to those values within a specific class, 
        'set ParentGeoID to the class (0,1,2,3,4 or 5)
        EnumSystemGeoID(NationValue, 0, AddressOf EnumGeoProc)
        ' The combo box is filled only after the enumeration has returned, so it receives the
        ' complete list.
        W8MPCL.ComboBoxSetting.AddDataToComboBox(targetComboBox, geoLocations)
    End Sub

    ''' <summary>
    ''' Returning 1 keeps the enumeration going. Exceptions are swallowed so that one failing
    ''' location does not stop the rest; that entry is simply skipped.
    ''' </summary>
    Private Function EnumGeoProc(ByVal GeoID As Integer) As Integer
        Try
            If GeoID <> _
                currentState.CurrentCID Then
                ' Each entry ends with the numeric GeoID after a separator string. The current
                ' location uses a different separator from all the others.
                geoLocations.Add(HumanReadable(GeoID) + App.ResourceStrings2.c1d3d2124ef2bfdfcb290dbf56777f021(6546) + CStr(GeoID))
            Else
                geoLocations.Add(HumanReadable(GeoID) + App.ResourceStrings2.c1d3d2124ef2bfdfcb290dbf56777f021(6553) + CStr(GeoID))

            End If

        Catch ex As Exception

        End Try
        Return 1
    End Function

#End Region


#Region "Get Current Geolocation"
    Public Function GetCurrentGeoLocation() As String
        Try
            Dim Geolc As Integer = _
                GetUserGeoID(NationValue)
            Dim Langid As Integer = GetUserDefaultLCID()


            Dim CountryName As _
           New System.Text.StringBuilder(50)
            GetGeoInfo(Geolc, GeoFriendlyName, CountryName, CountryName.Capacity, Langid)


            Return CountryName.ToString()
        Catch ex As Exception

        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Returns 0 only if the call throws.
    ''' </summary>
    Public Function GetCurrentGeoID() As Integer
        Try
            Return GetUserGeoID(NationValue)
        Catch ex As Exception

        End Try
        Return 0
    End Function

#End Region

#Region "Set GEOLOCATION"

    ''' <summary>
    ''' SetUserGeoID returns nonzero on success, so False means the location was not changed.
    ''' </summary>
    Public Function SetLocation(ByVal TargetGeoID As Integer) As Boolean
        Return SetUserGeoID(TargetGeoID) <> 0
    End Function

    Public Function ChangeToUS() As Boolean
        Return SetLocation(244)
    End Function
#End Region

End Class
End Namespace
