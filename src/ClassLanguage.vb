Option Strict Off
Option Explicit On

Partial Public Class ClassLanguage
    '==========================================================================
    '  Language Files
    '==========================================================================
    '-------------------------------------------------------
    '       Windows Item
    '-------------------------------------------------------
    Dim m_HashMsg As Hashtable
    'MenustripTop

    'Form

    'Button

    'Language
    'FormNetwork
    'Ev

    'about

    'Top Menu

    'Sub Menu
    'Messages
    'File
    'Ev
    'Communication
    'Utility

    'range check
    'Errormessage

    'Error message
    'file dialog filter
    'popup menu

    '==========================================================================
    '  Sets
    '==========================================================================
    '   1. SetData
    '-------------------------------------------------------
    '       System Set (F01:MAIN_MENU)
    '-------------------------------------------------------
    'System Set
    'System

    'internal and external setting
    'BeginingRM setting

    'consistency check

    '-------------------------------------------------------
    '       Operation Set (F02:SYSTEM NUMBER)
    '-------------------------------------------------------
    'Tab Title

    ' AI
    'Fixed
    'AO
    '   general Output
    '   Emergency Output
    'RM100MF
    'Fixed
    '  MainMenu

    'SUB MENU
    'TITLE

    'EV


    'operation
    'tab title operation

    'about general

    'about emergency

    '======================================
    'swtitle Operation
    '======================================
    'emergency
    'emergency sw

    'evacuation

    'alert sw

    'reset
    ' RM200 emergency no permission

    '======================================
    'ZoneSet
    '======================================
    'tab title zone
    '=======================================
    'DISPLAY PRIORITY
    '=======================================
    'TAB TITLE PRIORITY
    'PRIORITY CONTROL

    'PRIORITY 

    '=====================================
    'SUR SETTING 
    '=====================================
    'SUR TITLE
    'sur item
    'combobox on off time
    'combobox interval

    '=====================================
    'button
    '=====================================

    '=====================================
    '2. Log DISPLAY
    'Form SetData 
    '==================================================================
    ' log combobox items




    'class error

    '==================================================================
    '   OUTPUT STRING
    '       save csv and print
    '==================================================================
    'Csv file--data

    'Print

    'zsurv time name setting
    'zsurv grouping setting

    'default group name    
    'status output no

    'output string for ctrl input

    '==================================================================
    'log data contents

    '-------
    'tab Content of Event Log

    '   transfer warning

    'Font

End Class
