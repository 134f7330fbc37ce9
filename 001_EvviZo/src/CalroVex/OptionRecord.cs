/*
 * Plain data holder for option values, made of four boolean flags and seven text fields, with no
 * behaviour beyond setting their starting values.
 */
namespace CalroVex
{
    class OptionRecord
    {

        internal bool FirstFlag;
        internal bool SecondFlag;
        internal string FirstText;
        internal string SecondText;
        internal bool ThirdFlag;
        internal string ThirdText;
        internal string FourthText;
        internal string FifthText;
        internal string SixthText;
        internal bool FourthFlag;
        internal string SeventhText;

        /// <summary>
        /// Every text field starts as an empty string rather than null, so readers need no null
        /// check; the flags keep their default false, and FourthFlag is also set to false
        /// explicitly.
        /// </summary>
        public OptionRecord()
        {

            this.FirstText = "";
            this.SecondText = "";
            this.ThirdText = "";
            this.FourthText = "";
            this.FifthText = "";
            this.SixthText = "";
            this.FourthFlag = false;
            this.SeventhText = "";

        }
    }


}
