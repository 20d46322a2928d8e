' Stands in for Workstation.LicenseManagement, the trial licence class of the maker's own licence
' library (not published), written from its callers (XtraClasses.Activation, Acount, Activatebox,
' About). The trial starts on first use, for the days its first caller names; its state is kept per
' user in the registry under HKCU\Software\Licensing\<product>\<app>, and each new instance reads it.
' Only ActivateProduct() licenses.
Imports System.Globalization
Imports Microsoft.Win32

Namespace Workstation

    Public Class LicenseManagement
        Private ReadOnly _key As String
        Private ReadOnly _today As Date
        Private ReadOnly _expire As Date
        Private _activated As Boolean

        Public Sub New(appName As String, productName As String, trialDays As Integer)
            _key = "Software\Licensing\" & productName & "\" & appName
            Using k = Registry.CurrentUser.CreateSubKey(_key)
                ' The trial counts from the latest date ever seen, so a clock put back gives no days back.
                _today = ReadDate(k, "LastSeen", Date.Today)
                If Date.Today > _today Then _today = Date.Today
                Dim start As Date = ReadDate(k, "Start", _today)
                k.SetValue("Start", start.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture))
                k.SetValue("LastSeen", _today.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture))
                _activated = k.GetValue("Activated") IsNot Nothing
                ' The trial's length is set when it starts (by the start's check); a caller naming other days
                ' later (About) doesn't move its end. A damaged value counts as no days.
                If k.GetValue("Days") Is Nothing Then k.SetValue("Days", trialDays)
                _expire = start.AddDays(If(TypeOf k.GetValue("Days") Is Integer, CInt(k.GetValue("Days")), 0))
            End Using
        End Sub

        ' A missing value gives the default; a damaged one counts as long past.
        Private Shared Function ReadDate(k As RegistryKey, name As String, missing As Date) As Date
            Dim v = k.GetValue(name)
            If v Is Nothing Then Return missing
            Dim d As Date
            If Date.TryParseExact(CStr(v), "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            Return Date.MinValue
        End Function

        Public ReadOnly Property License As String
            Get
                If _activated Then Return "Licensed"
                If _today >= _expire Then Return "Expired"
                Return "Trial"
            End Get
        End Property

        Public ReadOnly Property RestDays As Integer
            Get
                Return Math.Max(0, (_expire - _today).Days)
            End Get
        End Property

        Public ReadOnly Property ExpireDate As Date
            Get
                Return _expire
            End Get
        End Property

        Public Sub ActivateProduct()
            Using k = Registry.CurrentUser.CreateSubKey(_key)
                k.SetValue("Activated", Date.Today.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture))
            End Using
            _activated = True
        End Sub
    End Class

End Namespace
