''' <summary>
''' Fills the shared translation table with French text through AddString, and LoadLanguage calls it
''' for "FR" after clearing the table. It uses exactly the same ID set as LoadEnglish: 1–28 for
''' interface text, 100–106 and 110–116 for short and full weekdays, and 200–211 and 220–231 for
''' short and full months. Because the sets match, switching language never turns a shown string
''' into a "[#n]" placeholder. For example, GetString(223) gives "Avril" after this load and "April"
''' after the English one. Each ID is added once, since the Collection rejects a duplicate key.
''' Texts that read the same in both languages, such as "Format" or "Oct", are still added so that
''' every ID resolves.
''' </summary>
Module lngFrench

    ' Traduction Française de l'application

    Sub LoadFrench()
        AddString(1, "A propos d'EXIF Sorter")

        AddString(2, "Répertoire source")
        AddString(3, "Répertoire destination")
        AddString(4, "Format")
        AddString(5, "Exemple")
        AddString(6, "Démarrer")
        AddString(7, "Quitter")
        AddString(8, "Remplacer la date du fichier par la date originale EXIF")
        AddString(9, "Fichier")
        AddString(10, "Langue")
        AddString(11, "Site WEB")

        AddString(12, "A propos d'{0}")
        AddString(13, "Torbevik EXIF Sorter utilise un module d'extraction EXIF distribué sous licence LGPL, Copyright Jean Exemple - Exemple Logiciels")
        AddString(14, "Source :")
        AddString(15, "Destination :")

        AddString(16, "Arrêter")
        AddString(17, "Arrêté par l'utilisateur !")
        AddString(18, "Terminé")

        AddString(19, "Année")
        AddString(20, "Mois")
        AddString(21, "Jour")
        AddString(22, "Heures")
        AddString(23, "Minutes")
        AddString(24, "Secondes")
        AddString(25, "Date EXIF Originale")
        AddString(26, "1 (24 heures)")
        AddString(27, "01 (24 heures)")
        AddString(28, "Version {0}")

        'Jours de la semaine
        AddString(100, "Lun")
        AddString(101, "Mar")
        AddString(102, "Mer")
        AddString(103, "Jeu")
        AddString(104, "Ven")
        AddString(105, "Sam")
        AddString(106, "Dim")

        AddString(110, "Lundi")
        AddString(111, "Mardi")
        AddString(112, "Mercredi")
        AddString(113, "Jeudi")
        AddString(114, "Vendredi")
        AddString(115, "Samedi")
        AddString(116, "Dimanche")

        'Mois
        AddString(200, "Jan")
        AddString(201, "Fév")
        AddString(202, "Mar")
        AddString(203, "Avr")
        AddString(204, "Mai")
        AddString(205, "Jun")
        AddString(206, "Jul")
        AddString(207, "Aoû")
        AddString(208, "Sep")
        AddString(209, "Oct")
        AddString(210, "Nov")
        AddString(211, "Déc")

        AddString(220, "Janvier")
        AddString(221, "Février")
        AddString(222, "Mars")
        AddString(223, "Avril")
        AddString(224, "Mai")
        AddString(225, "Juin")
        AddString(226, "Juillet")
        AddString(227, "Août")
        AddString(228, "Septembre")
        AddString(229, "Octobre")
        AddString(230, "Novembre")
        AddString(231, "Décembre")

    End Sub

End Module
