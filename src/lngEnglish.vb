''' <summary>
''' Fills the shared translation table with English text by calling AddString once per numeric ID.
''' LoadLanguage calls it for "EN" right after clearing the table. AddString adds to a Collection
''' keyed by the ID's text, so a repeated ID within one load would raise an error, while the same
''' text under two IDs (204 and 224 both hold "May") is fine. IDs 1–28 are interface text, and the
''' {0} in 12 and 28 is a format placeholder. Weekdays start with Monday, short at 100–106 and full
''' at 110–116. Months start with January, short at 200–211 and full at 220–231. GetString returns
''' "[#n]" for any ID left out.
''' </summary>
Module lngEnglish

    ' Traduction de l'application en Anglais

    Sub LoadEnglish()
        AddString(1, "About EXIF Sorter")

        AddString(2, "Source directory")
        AddString(3, "Destination Directory")
        AddString(4, "Format")
        AddString(5, "Example")
        AddString(6, "Start")
        AddString(7, "Exit")
        AddString(8, "Replace file date with original EXIF date")
        AddString(9, "File")
        AddString(10, "Language")
        AddString(11, "WEB Site")

        AddString(12, "About {0}")
        AddString(13, "Torbevik EXIF Sorter contain module under LGPL licence for EXIF tags reading. This module is copyright Jean Exemple - Exemple Logiciels.")
        AddString(14, "Source :")
        AddString(15, "Destination :")

        AddString(16, "Stop")
        AddString(17, "Stopped by user !")
        AddString(18, "Finished")

        AddString(19, "Year")
        AddString(20, "Month")
        AddString(21, "Day")
        AddString(22, "Hours")
        AddString(23, "Minutes")
        AddString(24, "Seconds")
        AddString(25, "Originale EXIF Date")
        AddString(26, "1 (24 hours)")
        AddString(27, "01 (24 hours)")
        AddString(28, "Version {0}")

        'Jours de la semaine
        AddString(100, "Mon")
        AddString(101, "Tue")
        AddString(102, "Wed")
        AddString(103, "Thu")
        AddString(104, "Fri")
        AddString(105, "Sat")
        AddString(106, "Sun")

        AddString(110, "Monday")
        AddString(111, "Tuesday")
        AddString(112, "Wednesday")
        AddString(113, "Thursday")
        AddString(114, "Friday")
        AddString(115, "Saturday")
        AddString(116, "Sunday")

        'Mois
        AddString(200, "Jan")
        AddString(201, "Feb")
        AddString(202, "Mar")
        AddString(203, "Apr")
        AddString(204, "May")
        AddString(205, "Jun")
        AddString(206, "Jul")
        AddString(207, "Aug")
        AddString(208, "Sep")
        AddString(209, "Oct")
        AddString(210, "Nov")
        AddString(211, "Dec")

        AddString(220, "January")
        AddString(221, "February")
        AddString(222, "March")
        AddString(223, "April")
        AddString(224, "May")
        AddString(225, "June")
        AddString(226, "July")
        AddString(227, "August")
        AddString(228, "September")
        AddString(229, "October")
        AddString(230, "November")
        AddString(231, "December")
    End Sub

End Module
