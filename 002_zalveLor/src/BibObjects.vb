''' <summary>
''' Shared slots that hold the library collection objects, visible to any code in the assembly
''' without passing references around. Every field starts as Nothing, so each reader depends on an
''' assignment having run first. Some collection types have more than one slot: two for
''' BibImpfstoffe, four for BibImpfungenIndRegeln and five for BibInfoTxTexte, so separate instances
''' of one type can exist side by side.
''' </summary>
Module BibObjects
    Friend Abrechnungen As BibAbrechnungen
    Friend AgeGroups As BibAltergruppen
    Friend TravelDestinations As BibReiseziele
    Friend Vaccines As BibImpfstoffe
    Friend VaccinesSecondary As BibImpfstoffe
    Friend VaccinePackages As BibImpfstoffPackungen
    Friend Immunisations As BibImpfungen
    Friend Companies As BibFirmen
    Friend Diagnoses As BibDiagnosen
    Friend VaccinationIntervals As BibImpfAbstaende
    Friend Risks As BibGefaehrdungen
    Friend Warnings As BibWarnhinweise
    Friend Recommendations As BibImpfempfehlungen
    Friend Emergencies As BibIndNotfaelle
    Friend Indications As BibIndikationen
    Friend IndicationRules As BibIndikationRegeln
    Friend ImmunisationRulesA As BibImpfungenIndRegeln
    Friend ImmunisationRulesB As BibImpfungenIndRegeln
    Friend Occupations As BibIndBerufe
    Friend ImmunisationRulesC As BibImpfungenIndRegeln
    Friend ImmunisationRulesD As BibImpfungenIndRegeln
    Friend InfoTextsA As BibInfoTxTexte
    Friend InfoTextsB As BibInfoTxTexte
    Friend InfoTextsC As BibInfoTxTexte
    Friend InfoTextsD As BibInfoTxTexte
    Friend InfoTextsE As BibInfoTxTexte
End Module
