/*
 * Holds one shared company record and three five-slot arrays as static state, and houteidata
 * resets them to a blank state when passed 0. The record's string fields are refilled with spaces
 * to the widths their VBFixedString attributes declare, numeric fields go to zero, and the arrays
 * are cleared only at indices 1 through 4. Any other argument leaves everything unchanged.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace FhouteiGoukeihyou
{
    /// <summary>
    /// Marks the class as a VB module, so its static members act as globals shared by every caller.
    /// </summary>
    [StandardModule]
    internal sealed class houteinyusen
    {
        /// <summary>
        /// Until houteidata(0) runs, this default struct has null strings rather than space-filled
        /// ones.
        /// </summary>
        public static TGhouteikaisha houteikaisha;
        /// <summary>
        /// The three arrays are sized alike and cleared together, but only indices 1 to 4 are
        /// reset, so index 0 keeps whatever value it had.
        /// </summary>
        public static int[] ninzuu = new int[5];
        public static long[] houteigensen = new long[5];
        public static long[] houteikingaku = new long[5];

        public static void houteidata(int a)
        {
            int index;
            int mode = a;
            if (mode == 0)
            {
                houteikaisha.flag = 0;
                houteikaisha.houjinbangou = 0L;
                // Each Space(n) length matches the VBFixedString(n) width on the same field. For
                // example, nen gets 2 spaces and tokoro1 gets 40, so a reset record already has
                // the lengths a fixed-width field implies.
                houteikaisha.nen = Strings.Space(2);
                houteikaisha.zeimushoban = Strings.Space(5);
                houteikaisha.zeimushoseiriban = Strings.Space(8);
                houteikaisha.zeimushomei = Strings.Space(10);
                houteikaisha.yuu1 = Strings.Space(3);
                houteikaisha.yuu2 = Strings.Space(4);
                houteikaisha.tokoro1 = Strings.Space(40);
                houteikaisha.tokoro2 = Strings.Space(40);
                houteikaisha.kaidenwa1 = Strings.Space(4);
                houteikaisha.kaidenwa2 = Strings.Space(4);
                houteikaisha.kaidenwa3 = Strings.Space(4);
                houteikaisha.kanashogo = Strings.Space(34);
                houteikaisha.shogo = Strings.Space(34);
                houteikaisha.kanadaihyou = Strings.Space(40);
                houteikaisha.daihyou = Strings.Space(40);
                houteikaisha.gyousyu = Strings.Space(40);
                houteikaisha.teisyutukubun = 0;
                houteikaisha.teisyutubaitai1 = 0;
                houteikaisha.teisyutubaitai2 = 0;
                houteikaisha.teisyutubaitai3 = 0;
                houteikaisha.teisyutubaitai4 = 0;
                houteikaisha.teisyutubaitai5 = 0;
                houteikaisha.teisyutubaitai6 = 0;
                houteikaisha.kanasekininsya = Strings.Space(40);
                houteikaisha.sekininsya = Strings.Space(40);
                houteikaisha.ikkatuumu = 0;
                houteikaisha.soufuyouhi = 0;
                houteikaisha.zeirismei = Strings.Space(40);
                houteikaisha.zeirisi_denwa = Strings.Space(14);
                houteikaisha.zeirisi_bangou = Strings.Space(6);
                // The loop starts at 1 and stops after 4. The checked increment could only throw
                // on overflow, which this bound rules out.
                index = 1;
                do
                {
                    ninzuu[index] = 0;
                    houteikingaku[index] = 0L;
                    houteigensen[index] = 0L;
                    index = checked(index + 1);
                }
                while (index <= 4);
            }
        }

        /// <summary>
        /// This is a value type, so houteidata's field assignments write straight into the static
        /// houteikaisha, while copying it out elsewhere yields an independent copy.
        /// </summary>
        public struct TGhouteikaisha
        {
            public int flag;
            public long houjinbangou;
            /// <summary>
            /// The attribute sets the width used when the struct passes through VB file routines.
            /// It does not limit what C# code assigns to the string.
            /// </summary>
            [VBFixedString(2)]
            public string nen;
            [VBFixedString(5)]
            public string zeimushoban;
            [VBFixedString(8)]
            public string zeimushoseiriban;
            [VBFixedString(10)]
            public string zeimushomei;
            [VBFixedString(3)]
            public string yuu1;
            [VBFixedString(4)]
            public string yuu2;
            [VBFixedString(40)]
            public string tokoro1;
            [VBFixedString(40)]
            public string tokoro2;
            [VBFixedString(4)]
            public string kaidenwa1;
            [VBFixedString(4)]
            public string kaidenwa2;
            [VBFixedString(4)]
            public string kaidenwa3;
            [VBFixedString(34)]
            public string kanashogo;
            [VBFixedString(34)]
            public string shogo;
            [VBFixedString(40)]
            public string kanadaihyou;
            [VBFixedString(40)]
            public string daihyou;
            [VBFixedString(40)]
            public string gyousyu;
            public int teisyutukubun;
            public int teisyutubaitai1;
            public int teisyutubaitai2;
            public int teisyutubaitai3;
            public int teisyutubaitai4;
            public int teisyutubaitai5;
            public int teisyutubaitai6;
            [VBFixedString(40)]
            public string kanasekininsya;
            [VBFixedString(40)]
            public string sekininsya;
            public int ikkatuumu;
            public int soufuyouhi;
            [VBFixedString(40)]
            public string zeirismei;
            [VBFixedString(14)]
            public string zeirisi_denwa;
            [VBFixedString(6)]
            public string zeirisi_bangou;
        }
    }
}
