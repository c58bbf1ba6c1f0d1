''' <summary>
''' Keeps the current user's regional settings fixed to Spanish (Argentina) formats by rewriting
''' them in the registry. Loading the form starts the timer, and each timer tick calls proceso,
''' which writes every value under HKEY_CURRENT_USER\Control Panel\International again. Because the
''' writes repeat on every tick, a change made elsewhere to any of these values lasts only until the
''' next tick. The menu item only shows a message with the machine name.
''' </summary>
Public Class ConfReg

    ''' <summary>
    ''' Fires only after the Load handler has enabled the timer, and each tick performs one full
    ''' rewrite.
    ''' </summary>
    Private Sub tmr_Tick(sender As Object, e As EventArgs) Handles tmr.Tick

        proceso()

    End Sub

    ''' <summary>
    ''' Writes a fixed set of values and reads none back, so repeated calls always leave the same
    ''' state. SetValue creates the key or value if it is missing and stores each String as a string
    ''' value. A failed write, such as one with access denied, throws out of the tick handler and
    ''' skips the remaining values.
    ''' </summary>
    Private Sub proceso()

        ' Locale and LocaleName are written together so the two entries stay consistent; changing
        ' one without the other would leave them disagreeing.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "Locale", "00002c0a")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "LocaleName", "es-AR")

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "s1159", "a.m.")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "s2359", "p.m.")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sCountry", "Argentina")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sCurrency", "$")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sDate", "/")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sDecimal", ".")
        ' "3;0" repeats groups of three digits. With the "." decimal separator and "," thousand
        ' separator written here, 1234567.5 shows as 1,234,567.5. sMonGrouping uses the same
        ' pattern for currency.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sGrouping", "3;0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sLanguage", "ESS")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sList", ",")
        ' Text between single quotes is literal, so the long date reads as weekday, day, "de",
        ' month name, "de", year.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sLongDate", "dddd, dd' de 'MMMM' de 'yyyy")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sMonDecimalSep", ".")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sMonGrouping", "3;0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sMonThousandSep", ",")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sNativeDigits", "0123456789")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sNegativeSign", "-")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sPositiveSign", "")
        ' The short date puts the day first, then the month, then a four-digit year, separated by
        ' "/" to match sDate. sTimeFormat and sShortTime use HH, a 24-hour clock, which matches
        ' iTime "1".
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sThousand", ",")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sTime", ":")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sTimeFormat", "HH:mm:ss")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortTime", "HH:mm")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sYearMonth", "MMMM' de 'yyyy")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "iCalendarType", "1")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "iCountry", "54")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "iCurrDigits", "2")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "iCurrency", "2")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "iDate", "1")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "iDigits", "2")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "NumShape", "1")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "iFirstDayOfWeek", "6")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "iFirstWeekOfYear", "0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "iLZero", "1")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "iMeasure", "0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "iNegCurr", "2")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "iNegNumber", "1")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "iPaperSize", "1")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "iTime", "1")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "iTimePrefix", "0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "iTLZero", "1")

    End Sub

    Private Sub ConfReg_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Nothing is written at load, so the first rewrite waits for the first tick.
        tmr.Enabled = True

    End Sub

    Private Sub AcercaDeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AcercaDeToolStripMenuItem.Click

        ' The computer name is read when the item is clicked.
        MsgBox("Aplicativo de soporte para la configuracion region de la maquina " & My.Computer.Name)

    End Sub
End Class
