/*
 * Validates bank account numbers and VAT numbers, but only for country id 64; for any other id
 * both public methods return true without looking at the input. ET_Sys_ValBankAccount passes a
 * 20-character account to ValBankAccount64, which recomputes two mod-11 control digits and
 * compares them with the stored pair. ET_Sys_ValVatNumber passes the number by reference to
 * ValVat64. ValVat64 uppercases and pads the number, checks where its letters and digits sit, and
 * recomputes the control character in one of three ways chosen by the first character. On success
 * it writes the normalized text back to the caller. The class has no fields, so calls share no
 * state.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace ET_System
{
    public class ET_System
    {

        public bool ET_Sys_ValBankAccount(string cBankAccount, int nCountryId)
        {
            int nCountry = nCountryId;
            bool lSpain = false;
            // The country id is compared as a number with 64; every other id leaves the flag
            // false.
            if (!lSpain && Conversion.Val(nCountry) == 64.0)
            {
                lSpain = true;
            }

            // With the flag false the short-circuit makes the result true, so the account check
            // runs only for id 64.
            bool lValid = !lSpain || Conversions.ToBoolean(ValBankAccount64(cBankAccount));
            return lValid;
        }

        public bool ET_Sys_ValVatNumber(ref string cVatNumber, int nCountryId)
        {
            int matchExpr1 = nCountryId;
            bool anyMatch2 = false;
            if (!anyMatch2 && Conversion.Val(matchExpr1) == 64.0)
            {
                anyMatch2 = true;
            }

            // The caller's string is replaced with the padded, uppercased form only when ValVat64
            // reaches its final success step.
            bool matchVal = !anyMatch2 || ValVat64(ref cVatNumber);
            return matchVal;
        }

        /// <summary>
        /// Returns a boxed bool. The caller converts it with Conversions.ToBoolean.
        /// </summary>
        private object ValBankAccount64(string cBankAccount)
        {
            string cString;
            string cBank;
            string cBranch;
            string cNumber;
            string cDigit;
            double nIndex;
            int[] pesos = new int[11];
            int nDigit;
            int nDigit1;
            int nDigit2;
            int i;
            int j;
            // The account is read as 4 bank, 4 branch, 2 control and 10 number characters. Any
            // other length is rejected before Strings.Mid is called.
            if (cBankAccount.Length != 20)
                return false;
            // *-- Calcolo
            cBank = Strings.Mid(cBankAccount, 1, 4);
            cBranch = Strings.Mid(cBankAccount, 5, 4);
            cDigit = Strings.Mid(cBankAccount, 9, 2);
            cNumber = Strings.Mid(cBankAccount, 11, 10);
            var cControl = cDigit;
            // ObjTst with true compares as text and returns 0 on a match. Here it detects a
            // control pair of two asterisks.
            bool lControlStars = false;
            if (!lControlStars)
            {
                var aControlBlanks = new string[1];
                aControlBlanks[0] = "**";
                foreach (var cBlank in aControlBlanks)
                {
                    if (ObjectType.ObjTst(cControl, cBlank, true) == 0)
                    {
                        lControlStars = true;
                        break;
                    }
                }
            }

            var cAccount = cNumber;
            bool lAccountBlank = false;
            if (!lAccountBlank)
            {
                var aAccountBlanks = new string[2];
                aAccountBlanks[0] = "**********";
                aAccountBlanks[1] = "0000000000";
                foreach (var cBlank in aAccountBlanks)
                {
                    if (ObjectType.ObjTst(cAccount, cBlank, true) == 0)
                    {
                        lAccountBlank = true;
                        break;
                    }
                }
            }

            // A placeholder account is accepted without any digit check. It needs both the "**"
            // control pair and a number of ten asterisks or ten zeros.
            bool lSkipCheck = lControlStars && lAccountBlank;
            if (lSkipCheck)
            {
                return true;
            }

            // Only the control pair and the 10-digit number are tested for digits. char.IsDigit
            // uses 0-based positions, hence nIndex - 1.
            nIndex = 1;
            do
            {
                if (!char.IsDigit(cDigit, (int)(nIndex - 1.0)))
                    return false;
                nIndex += (double)1.0f;
            }
            while (nIndex <= (double)2.0f);

            nIndex = 1;
            do
            {
                if (!char.IsDigit(cNumber, (int)(nIndex - 1.0)))
                    return false;
                nIndex += (double)1.0f;
            }
            while (nIndex <= (double)10.0f);

            // -- Pesi per controllo
            pesos[9] = 6;
            // Weights run from index 0 to 9 as 1,2,4,8,5,10,9,7,3,6, and each digit is multiplied
            // by the weight at its own index.
            pesos[8] = 3;
            pesos[7] = 7;
            pesos[6] = 9;
            pesos[5] = 10;
            pesos[4] = 5;
            pesos[3] = 8;
            pesos[2] = 4;
            pesos[1] = 2;
            pesos[0] = 1;
            j = 0;
            // Bank and branch give only 8 characters, so "00" is prepended to reach 10. For bank
            // 1234 and branch 5678 the string is "0012345678", and its weighted sum is
            // 0+0+4+16+15+40+45+42+21+48 = 231.
            cString = "00" + cBank + cBranch;
            i = 9;
            do
            {
                nDigit = (int)Math.Round(Conversion.Val(cString.Substring(i, 1)));
                nDigit = nDigit * pesos[i];
                j += nDigit;
                i += -1;
            }
            while (i >= 0);
            // A remainder of 0 keeps the digit at 0, and any other remainder r becomes 11 - r. For
            // 231, 231 % 11 = 0, so the first control digit is 0.
            nDigit1 = j % 11;
            if (nDigit1 == 0)
            {
                nDigit1 = 0;
            }
            else
            {
                nDigit1 = 11 - nDigit1;
            }

            // 11 - r gives 10 when r is 1. That value is folded to 1 so the control stays a single
            // digit.
            if (nDigit1 == 10)
            {
                nDigit1 = 1;
            }

            j = 0;
            // The same weighting is applied to the 10-digit number. For "0000000001" only the last
            // digit counts (1 × 6 = 6), and 11 - 6 gives 5, so the full control pair is "05".
            cString = cNumber;
            i = 9;
            do
            {
                nDigit = (int)Math.Round(Conversion.Val(cString.Substring(i, 1)));
                nDigit = nDigit * pesos[i];
                j += nDigit;
                i += -1;
            }
            while (i >= 0);
            nDigit2 = j % 11;
            if (nDigit2 == 0)
            {
                nDigit2 = 0;
            }
            else
            {
                nDigit2 = 11 - nDigit2;
            }

            if (nDigit2 == 10)
            {
                nDigit2 = 1;
            }

            // Conversion.Str puts a leading space before non-negative numbers, so each digit is
            // trimmed before the two are joined.
            cString = Conversion.Str(nDigit1).Trim() + Conversion.Str(nDigit2).Trim();

            var cComputed = cString;
            bool lControlOk = false;
            if (!lControlOk)
            {
                var cComputedPair = cComputed;
                if (ObjectType.ObjTst(cComputedPair, cDigit, true) == 0)
                {
                    lControlOk = true;
                }
            }

            bool lValid = lControlOk;
            if (lValid)
            {
                return true;
            }

            return false;
        }

        /// <summary>
        /// Returns true at once for an empty or blank number. Otherwise it returns true only after
        /// the recomputed control character matches, and in that case it also overwrites
        /// cVatNumber.
        /// </summary>
        private bool ValVat64(ref string cVatNumber)
        {
            bool ValVat64Ret = default;
            string cSpecialAlpha;
            string cStartLetter;
            string cEndLetter;
            string cDigit;
            string cSupportText;
            string cDigitBis;
            string cAlpha;
            string sTable;
            string cString;
            int nint;
            int nStringLen;
            int nDigit1;
            int nDigit2;
            int nDigit3;
            int nDigit4;
            int nSum1;
            int nFinalSum;
            int nDigitSum;
            ET_VfpFunc.ET_VfpFunc oVFP = default;
            string cPattern;
            oVFP = new ET_VfpFunc.ET_VfpFunc();
            cPattern = "ABCDEFGHNPQSJUVWR";
            cSpecialAlpha = "KLMXYZ";
            cString = cVatNumber.ToUpper().Trim();
            var matchExpr8 = cString;
            bool anyMatch9 = false;
            if (!anyMatch9)
            {
                var listVal10 = new string[1];
                listVal10[0] = "";
                foreach (var matchVal in listVal10)
                {
                    if (ObjectType.ObjTst(matchExpr8, matchVal, true) == 0)
                    {
                        anyMatch9 = true;
                        break;
                    }
                }
            }

            bool matchVal11 = anyMatch9;
            if (matchVal11)
            {
                return true;
            }

            nStringLen = Strings.Len(cString);
            // Short numbers are zero-padded to 9 characters. A leading letter stays in front, so
            // "A123" becomes "A00000123", while "1234" becomes "000001234".
            if (nStringLen < 9)
            {
                cDigit = oVFP.FX_SubStr(cString, 1, 1);
                cSupportText = oVFP.FX_SubStr(cString, 2);
                if (oVFP.FX_IsAlpha(cDigit))
                {
                    cSupportText = oVFP.FX_Replicate("0", 9 - nStringLen) + cSupportText;
                    cString = cDigit + cSupportText;
                }
                else
                {
                    cString = oVFP.FX_Replicate("0", 9 - nStringLen) + cString;
                }
            }

            // Positions are counted from 1, as the loops use them. Positions 2 to 8 must be
            // digits, so only the first and ninth characters may be letters.
            if (Strings.Len(cString) != 9)
                return false;
            nint = 2;
            do
            {
                if (!oVFP.FX_IsDigit(oVFP.FX_SubStr(cString, nint, 1)))
                    return false;
                nint += 1;
            }
            while (nint <= 8);

            // * Verifica la presenza di una lettera
            nSum1 = 0;
            nint = 1;
            do
            {
                if (oVFP.FX_IsAlpha(oVFP.FX_SubStr(cString, nint, 1)))
                    nSum1 = nSum1 + 1;
                nint += 1;
            }
            while (nint <= 9);

            // At least one letter is required. Since the middle is all digits, this means the
            // first or the last character must be a letter.
            if (nSum1 == 0)
                return false;
            cDigit = oVFP.FX_SubStr(cString, 1, 1);
            cDigitBis = oVFP.FX_SubStr(cString, 9, 1);
            // * Calcolo cifra di controllo:
            // * Se il primo carattere è numerico lo prendo cosi come è
            // * Se il primo carattere e alfanumerico lo tagli
            cStartLetter = "ABCDEFGHIJ";
            cEndLetter = "TRWAGMYFPDXBNJZSQVHLCKE";
            // First letters in cPattern use a Luhn-style sum over the seven middle digits. Digits
            // at even offsets in cAlpha are added as they are, and digits at odd offsets are
            // doubled.
            if (oVFP.FX_At(cDigit, cPattern) > 0)
            {
                cAlpha = oVFP.FX_SubStr(cString, 2, 7);
                nSum1 = (int)Math.Round(Conversion.Val(oVFP.FX_SubStr(cAlpha, 2, 1)) + Conversion.Val(oVFP.FX_SubStr(cAlpha, 4, 1)) + Conversion.Val(oVFP.FX_SubStr(cAlpha, 6, 1)));
                nDigit1 = (int)Math.Round(Conversion.Val(oVFP.FX_SubStr(cAlpha, 1, 1)) * 2.0);
                nDigit2 = (int)Math.Round(Conversion.Val(oVFP.FX_SubStr(cAlpha, 3, 1)) * 2.0);
                nDigit3 = (int)Math.Round(Conversion.Val(oVFP.FX_SubStr(cAlpha, 5, 1)) * 2.0);
                nDigit4 = (int)Math.Round(Conversion.Val(oVFP.FX_SubStr(cAlpha, 7, 1)) * 2.0);
                // A doubled digit above 9 is replaced by the sum of its two digits, so 14 becomes
                // 5.
                if (nDigit1 > 9)
                {
                    sTable = nDigit1.ToString().Trim();
                    nDigit1 = (int)Math.Round(Conversion.Val(oVFP.FX_SubStr(sTable, 1, 1)) + Conversion.Val(oVFP.FX_SubStr(sTable, 2, 1)));
                }

                if (nDigit2 > 9)
                {
                    sTable = nDigit2.ToString().Trim();
                    nDigit2 = (int)Math.Round(Conversion.Val(oVFP.FX_SubStr(sTable, 1, 1)) + Conversion.Val(oVFP.FX_SubStr(sTable, 2, 1)));
                }

                if (nDigit3 > 9)
                {
                    sTable = nDigit3.ToString().Trim();
                    nDigit3 = (int)Math.Round(Conversion.Val(oVFP.FX_SubStr(sTable, 1, 1)) + Conversion.Val(oVFP.FX_SubStr(sTable, 2, 1)));
                }

                if (nDigit4 > 9)
                {
                    sTable = nDigit4.ToString().Trim();
                    nDigit4 = (int)Math.Round(Conversion.Val(oVFP.FX_SubStr(sTable, 1, 1)) + Conversion.Val(oVFP.FX_SubStr(sTable, 2, 1)));
                }

                nFinalSum = nSum1 + nDigit1 + nDigit2 + nDigit3 + nDigit4;
                // For middle digits 1234567 the sum is (2+4+6) + 2 + 6 + 1 + 5 = 26. 26 % 10 = 6,
                // so nDigitSum is 4, and the result always lies between 1 and 10.
                nDigitSum = 10 - nFinalSum % 10;
                // * Confronto i risultati
                if (oVFP.FX_IsAlpha(cDigitBis))
                {
                    if (nDigitSum == 0)
                        nDigitSum = 10;
                    sTable = nDigitSum.ToString().Trim();
                    sTable = oVFP.FX_SubStr(sTable, 1, 1);
                    var matchExpr9 = cDigitBis;
                    bool anyMatch10 = false;
                    if (!anyMatch10)
                    {
                        var listVal11 = matchExpr9;
                        if (ObjectType.ObjTst(listVal11, sTable, true) == 0)
                        {
                            anyMatch10 = true;
                        }
                    }

                    if (!anyMatch10)
                    {
                        var listVal12 = matchExpr9;
                        // A letter in the ninth position is matched against cStartLetter at
                        // position nDigitSum, where 1 gives A and 10 gives J. In the example 4
                        // gives D.
                        if (ObjectType.ObjTst(listVal12, oVFP.FX_SubStr(cStartLetter, nDigitSum, 1), true) == 0)
                        {
                            anyMatch10 = true;
                        }
                    }

                    bool matchVal13 = anyMatch10;
                    if (!matchVal13)
                        return false;
                }
                else
                {
                    // A digit in the ninth position must equal nDigitSum, with 10 written as 0. In
                    // the example the ninth character must be "4".
                    if (nDigitSum == 10)
                        nDigitSum = 0;
                    sTable = nDigitSum.ToString().Trim();
                    sTable = oVFP.FX_SubStr(sTable, 1, 1);
                    if (ObjectType.ObjTst(cDigitBis, sTable, true) != 0)
                        return false;
                }
            }
            else if (oVFP.FX_At(cDigit, cSpecialAlpha) > 0)
            {
                // Y and Z put 1 and 2 in front of the seven digits. K, L, M and X use the seven
                // digits alone.
                if (ObjectType.ObjTst(cDigit, "Y", true) == 0)
                {
                    nFinalSum = (int)Math.Round(Conversion.Val("1" + oVFP.FX_SubStr(cString, 2, 7)));
                }
                else if (ObjectType.ObjTst(cDigit, "Z", true) == 0)
                {
                    nFinalSum = (int)Math.Round(Conversion.Val("2" + oVFP.FX_SubStr(cString, 2, 7)));
                }
                else
                {
                    nFinalSum = (int)Math.Round(Conversion.Val(oVFP.FX_SubStr(cString, 2, 7)));
                }

                // The remainder mod 23 plus 1 picks a letter from cEndLetter. For X1234567,
                // 1234567 % 23 = 19, which gives position 20, the letter L.
                nDigitSum = nFinalSum % 23 + 1;
                if (ObjectType.ObjTst(cDigitBis, oVFP.FX_SubStr(cEndLetter, nDigitSum, 1), true) != 0)
                    return false;
            }
            else if (!oVFP.FX_IsAlpha(cDigit))
            {
                // When the first character is not a letter, the first eight characters are read as
                // one number. For 12345678, 12345678 % 23 = 14, which gives position 15, the
                // letter Z.
                nFinalSum = (int)Math.Round(Conversion.Val(Strings.Left(cString, 8)));
                nDigitSum = nFinalSum % 23 + 1;
                if (ObjectType.ObjTst(cDigitBis, oVFP.FX_SubStr(cEndLetter, nDigitSum, 1), true) != 0)
                    return false;
            }
            else
            {
                // A leading letter found in neither cPattern nor cSpecialAlpha is rejected.
                return false;
            }

            // The caller receives the normalized 9-character text only on this success path.
            cVatNumber = cString;
            ValVat64Ret = true;
            return ValVat64Ret;
        }
    }
}
