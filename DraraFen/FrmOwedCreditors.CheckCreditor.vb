' Escapes apostrophes in the form's creditor and account text fields by doubling each single
' quote, which is the convention for putting text inside a single-quoted SQL string literal.
' CheckCreditor handles the creditor's ID name and primary contact, mail, email, phone and address
' fields. CheckAccount handles the close reason, case number, agreement names, the name and
' address lines, the court, the county variants and the state. Both methods work in place on
' fields shared across the form, so any code that reads those fields afterwards sees the escaped
' text. Each call adds another quote to quotes that were already doubled, so each set of values
' should go through these methods only once.
Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports IWshRuntimeLibrary
Imports System.Math
Imports System.IO.IsolatedStorage
Imports Microsoft.Office.Interop
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Tab

Partial Public Class FrmOwedCreditors
    Inherits System.Windows.Forms.Form

#Region "Functions for Validations"

    ''' <summary>
    ''' Rewrites each creditor field that contains a single quote, with one identical block per
    ''' field. In each block the field is copied to s1, rebuilt into s3 one character at a time, and
    ''' assigned back. A field without a quote is never reassigned, so its value stays exactly as it
    ''' was.
    ''' </summary>
    Private Sub CheckCreditor()
        ' s1 is the working copy for every block below. Only its value is used, and the field
        ' itself changes only through the assignment at the end of each block.
        Dim s1 As String = m_strC_CreditorsIDName
        Dim s2 As String
        Dim s3 As String
        ' Loop index for Mid, which counts characters from 1, so the loop runs from 1 to Len(s1)
        ' inclusive.
        Dim l As Long
        ' InStr returns 0 when no quote is present, and also for an empty or Nothing string, so
        ' such fields skip the rebuild entirely.
        If InStr(s1, "'") > 0 Then
            ' s3 must be cleared at the start of every block because it still holds the previous
            ' field's rebuilt text. Without this reset, the earlier result would be placed in
            ' front of this field.
            s3 = ""
            For l = 1 To Len(s1)
                ' Takes one character per pass; for O'Brien, the pass with l = 2 yields the quote.
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    ' For a quote, an extra quote is appended before the original one, so each
                    ' quote becomes two. O'Brien (7 characters) becomes O''Brien (8), and an
                    ' existing pair '' becomes ''''.
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    ' Every other character is copied unchanged, so the length grows only by the
                    ' number of quotes found.
                    s3 = s3 & s2
                End If
            Next l
            ' The write-back happens only inside this If. A second call on the same values would
            ' turn O''Brien into O''''Brien, because the InStr check finds quotes again.
            m_strC_CreditorsIDName = s3
        End If

        ' s1 is reloaded here so that the test and loop act on the last name rather than on the
        ' creditor name handled above.
        s1 = m_strC_PrimaryLastName
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strC_PrimaryLastName = s3
        End If

        s1 = m_strC_PrimaryFirstName
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strC_PrimaryFirstName = s3
        End If

        ' The two mail name fields get separate blocks. A value such as Ann's Cafe gains one
        ' character, and a value with two apostrophes gains two.
        s1 = m_strC_PrimaryMailname
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strC_PrimaryMailname = s3
        End If

        s1 = m_strC_PrimaryMailname2
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strC_PrimaryMailname2 = s3
        End If

        ' Email and phone fields go through the same steps. For a value with no quote, the only
        ' work done is the InStr scan.
        s1 = m_strC_PrimaryEmail
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strC_PrimaryEmail = s3
        End If

        s1 = m_strC_PrimaryPhone1
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strC_PrimaryPhone1 = s3
        End If

        s1 = m_strC_PrimaryPhone2
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strC_PrimaryPhone2 = s3
        End If

        ' Address, city, state and zip follow in order. No block reads another field, so their
        ' order has no effect on the results.
        s1 = m_strC_PrimaryAddress1
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strC_PrimaryAddress1 = s3
        End If

        s1 = m_strC_PrimaryAddress2
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strC_PrimaryAddress2 = s3
        End If

        s1 = m_strC_PrimaryCity
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strC_PrimaryCity = s3
        End If

        s1 = m_strC_PrimaryState
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strC_PrimaryState = s3
        End If

        ' Zip is the last creditor field. After this block, every listed field holds either its
        ' original text or the same text with each quote doubled.
        s1 = m_strC_PrimaryZip
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strC_PrimaryZip = s3
        End If
    End Sub

    ''' <summary>
    ''' Applies the same quote-doubling block to the account and case fields, from the close reason
    ''' through the state. The rules match CheckCreditor: only fields that contain a quote are
    ''' reassigned, and repeated calls keep doubling quotes that were already doubled.
    ''' </summary>
    Private Sub CheckAccount()
        Dim s1 As String = m_strReasonForClose
        Dim s2 As String
        Dim s3 As String
        Dim l As Long
        ' A close reason such as can't pay becomes can''t pay, growing from 9 characters to 10.
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strReasonForClose = s3
        End If

        ' A case number is copied character by character only if it contains a quote. Otherwise it
        ' keeps its original value untouched.
        s1 = m_strCasenumber
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strCasenumber = s3
        End If

        ' Each agreement name has its own block, so a quote in one leaves the other unchanged.
        s1 = m_strJC_Agreement_Name
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strJC_Agreement_Name = s3
        End If

        s1 = m_strJD_Agreement_Name
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strJD_Agreement_Name = s3
        End If

        ' The three P name lines and the three Plain address lines are each escaped independently,
        ' in the order listed.
        s1 = m_strPNameLine1
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strPNameLine1 = s3
        End If

        s1 = m_strPNameLine2
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strPNameLine2 = s3
        End If

        s1 = m_strPNameLine3
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strPNameLine3 = s3
        End If

        s1 = m_strPlain1Address
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strPlain1Address = s3
        End If

        s1 = m_strPlain2Address
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strPlain2Address = s3
        End If

        s1 = m_strPlain3Address
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strPlain3Address = s3
        End If

        ' The D name lines and Def address lines use the same pattern. An empty line is skipped
        ' because InStr finds nothing in it.
        s1 = m_strDNameLine1
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strDNameLine1 = s3
        End If

        s1 = m_strDNameLine2
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strDNameLine2 = s3
        End If

        s1 = m_strDNameLine3
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strDNameLine3 = s3
        End If

        s1 = m_strDef1Address
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strDef1Address = s3
        End If

        s1 = m_strDef2Address
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strDef2Address = s3
        End If

        s1 = m_strDef3Address
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strDef3Address = s3
        End If

        ' The court and the county prefix, postfix, plain and upper-case values are escaped
        ' separately. If one of them was built from another before this call, each still ends up
        ' with exactly one extra quote per original quote.
        s1 = m_strCourt
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strCourt = s3
        End If

        s1 = m_strCounty_Prefix
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strCounty_Prefix = s3
        End If

        s1 = m_strCounty_Postfix
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strCounty_Postfix = s3
        End If

        s1 = m_strCounty
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strCounty = s3
        End If

        s1 = m_strCountyUpperCase
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strCountyUpperCase = s3
        End If

        ' State is the last account field. When the method returns, every listed field that had a
        ' quote has each embedded quote written as two.
        s1 = m_strState
        If InStr(s1, "'") > 0 Then
            s3 = ""
            For l = 1 To Len(s1)
                s2 = Mid(s1, l, 1)
                If s2 = "'" Then
                    s3 = s3 & "'"
                    s3 = s3 & s2
                Else
                    s3 = s3 & s2
                End If
            Next l
            m_strState = s3
        End If
    End Sub

#End Region

End Class
