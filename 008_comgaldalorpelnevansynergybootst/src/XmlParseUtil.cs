/*
 * Reads the text and attributes of XML nodes and turns them into strings, booleans and numbers.
 * Numbers are parsed with en-US formats, so results do not depend on the machine's culture. The
 * text getters feed the parse methods, which return false on null or unparsable input and write
 * their ref result only on success, so a caller's default survives a missing element. Some getters
 * also strip everything up to the first ': '. One lazily created instance holds the cached en-US
 * formats.
 */
using System;
using System.Xml;
using System.Globalization;

namespace com.galdalor.pelnevan.synergy.bootstrap
{
    internal class XmlParseUtil
    {
        //----------------------------------------------------------
        // Singleton Support
        //----------------------------------------------------------
        private static XmlParseUtil xpuInstance = null;
        private static object objLock = new object();
        /// <summary>
        /// Culture name used for all number parsing when no format is supplied.
        /// </summary>
        private const string strDefaultLocale = "en-US";

        public static XmlParseUtil Instance
        {
            get
            {
                lock (objLock)
                {
                    if (xpuInstance == null)
                    {
                        xpuInstance = new XmlParseUtil();
                    }
                }
                return xpuInstance;
            }
        }
        //---------------------------------------------------------



        //----------------------------------------------
        // Member Variables
        //----------------------------------------------
        const NumberStyles fmtStyle = NumberStyles.AllowLeadingWhite | NumberStyles.AllowTrailingWhite |
                     NumberStyles.AllowLeadingSign | NumberStyles.AllowDecimalPoint |
                     NumberStyles.AllowThousands | NumberStyles.AllowExponent;
        /// <summary>
        /// Filled once in the constructor and used by every numeric parse call that passes a null
        /// NumberFormatInfo.
        /// </summary>
        private NumberFormatInfo fmtEnUs = null;
        private DateTimeFormatInfo fmtDateEnUs = null;

        //----------------------------------------------
        // private constructor
        //----------------------------------------------
        private XmlParseUtil()
        {
            // GetCultureInfo returns a cached read-only culture, so its format objects can be held
            // and shared.
            CultureInfo ciEN_US = CultureInfo.GetCultureInfo(strDefaultLocale);
            fmtEnUs = ciEN_US.NumberFormat;
            fmtDateEnUs = ciEN_US.DateTimeFormat;
        }


        //--------------------------------------------
        // Create Properties 
        //--------------------------------------------
        public string DefaultLocale
        {
            get { return strDefaultLocale; }
        }

        public NumberFormatInfo DefaultNumberFormat
        {
            get { return fmtEnUs; }
        }

        public DateTimeFormatInfo DefaultDateFormat
        {
            get { return fmtDateEnUs; }
        }

        /// <summary>
        /// Allows surrounding spaces, a sign, a decimal point, thousands separators and an
        /// exponent. For integer parses '1,000' gives 1000 and '5.0' gives 5, while '5.5' fails.
        /// </summary>
        public NumberStyles DefaultNumberStyles
        {
            get { return NumberStyles.AllowLeadingWhite | NumberStyles.AllowTrailingWhite |
                     NumberStyles.AllowLeadingSign | NumberStyles.AllowDecimalPoint |
                     NumberStyles.AllowThousands | NumberStyles.AllowExponent; }
        }

        /// <summary>
        /// Returns the InnerText of the first child matched by the XPath in name, or null if node
        /// is null or nothing matches. With blankIsNull an empty string also becomes null, but
        /// whitespace-only text is kept.
        /// </summary>
        public string getChildElementText(XmlNode node, string name, bool blankIsNull)
        {
            string strResult = null;

            if (node != null)
            {
                XmlNode nodeChild = node.SelectSingleNode(name);
                if (nodeChild != null)
                {
                    strResult = nodeChild.InnerText;
                    if (blankIsNull & strResult.Length < 1)
                    {
                        strResult = null;
                    }
                }
            }

            return strResult;
        }


        /// <summary>
        /// Works like getChildElementText but drops everything through the first ': '. For example,
        /// 'Size: 42' gives '42' and 'a: b: c' gives 'b: c'; text without ': ' is returned whole.
        /// </summary>
        public string getChildElementTextValue(XmlNode node, string name, bool blankIsNull)
        {
            string strResult = getChildElementText(node, name, blankIsNull);

            if (strResult != null)
            {
                int i = strResult.IndexOf(": ");

                if (i >= 0)
                {
                    strResult = strResult.Substring(i + 2);
                }
            }

            return strResult;
        }

        public string getChildElementAttributeValue(XmlNode node, string strChildName, string strAttributeName)
        {
            string strResult = null;

            if ((node != null) && (strChildName != null) && (strAttributeName != null))
            {
                XmlNode nodeChild = node.SelectSingleNode(strChildName);
                if (nodeChild != null)
                {
                    // Looks up the attribute on the first matching child; the same ': ' stripping
                    // applies to its value.
                    XmlNode attrValue = nodeChild.Attributes.GetNamedItem(strAttributeName);
                    if (attrValue != null)
                    {
                        strResult = attrValue.InnerText;
                        int i = strResult.IndexOf(": ");

                        if (i >= 0)
                        {
                            strResult = strResult.Substring(i + 2);
                        }
                    }
                }
            }

            return strResult;
        }


        /// <summary>
        /// Reads an attribute of node itself and returns its text, or null if it is absent; node
        /// must not be null.
        /// </summary>
        public string getElementAttribute(XmlNode node, string strName)
        {
            XmlNode attrNode = node.Attributes.GetNamedItem(strName);
            string strValue = null;
            if (attrNode != null)
            {
                strValue = attrNode.InnerText;
            }

            return strValue;
        }

        public string getElementAttributeValue(XmlNode node, string strName)
        {
            string strResult = getElementAttribute(node, strName);

            if (strResult != null)
            {
                int i = strResult.IndexOf(": ");

                if (i >= 0)
                {
                    strResult = strResult.Substring(i + 2);
                }
            }

            return strResult;
        }


        /// <summary>
        /// Parses an integer attribute after ': ' stripping; result changes only when the stripped
        /// text parses.
        /// </summary>
        public bool getElementAttributeInteger(XmlNode node, string name, ref int result)
        {
            string strValue = getElementAttributeValue(node, name);

            return parseInteger(strValue, ref result, null);
        }

        public bool getChildElementBoolean(XmlNode node, string name, ref bool result)
        {
            // blankIsNull is false, so an empty element reaches TryParse and fails rather than
            // being reported as missing; both cases return false.
            string strValue = getChildElementText(node, name, false);

            return parseBoolean(strValue, ref result);
        }

        public bool getChildElementDouble(XmlNode node, string name, ref double result)
        {
            string strValue = getChildElementText(node, name, false);

            return parseDouble(strValue, ref result, null);
        }

        public bool getChildElementInteger(XmlNode node, string name, ref int result)
        {
            string strValue = getChildElementText(node, name, false);

            return parseInteger(strValue, ref result, null);
        }

        public bool getChildElementLong(XmlNode node, string name, ref long result)
        {
            string strValue = getChildElementText(node, name, false);

            return parseLong(strValue, ref result, null);
        }

        public bool parseBoolean(string strValue, ref bool result)
        {
            bool bSuccess = false;

            if (strValue != null)
            {
                bool bResult = false;   // assume no result
                // Boolean.TryParse accepts 'true' or 'false' in any case with surrounding
                // whitespace, so ' True ' gives true; '1' and 'yes' fail.
                bSuccess = System.Boolean.TryParse(strValue, out bResult);
                if (bSuccess)
                {
                    result = bResult;
                }
            }

            return bSuccess;

        }


        //-----------------------------------------------
        // Try to read the field as a double
        //-----------------------------------------------
        public bool parseDouble(string strValue, ref double result, NumberFormatInfo fmtLocale)
        {
            // A null fmtLocale means en-US. Returns false and leaves result unchanged for null or
            // unparsable text.
            bool bSuccess = false;

            if (strValue != null)
            {
                double dResult = -1;
                if (fmtLocale == null)
                {
                    fmtLocale = DefaultNumberFormat;
                }

                bSuccess = System.Double.TryParse(strValue, DefaultNumberStyles, fmtLocale, out dResult);
                if (bSuccess)
                {
                    result = dResult;
                }
            }

            return bSuccess;

        }

        //-----------------------------------------------
        // Try to read the field as an integer
        //-----------------------------------------------
        public bool parseInteger(string strValue, ref int result, NumberFormatInfo fmtLocale)
        {
            // Values outside the Int32 range fail the parse and return false, for example
            // '3000000000'.
            bool bSuccess = false;

            if (strValue != null)
            {
                int iResult = -1;
                if (fmtLocale == null)
                {
                    fmtLocale = DefaultNumberFormat;
                }

                bSuccess = System.Int32.TryParse(strValue, DefaultNumberStyles, fmtLocale, out iResult);
                if (bSuccess)
                {
                    result = iResult;
                }
            }

            return bSuccess;

        }

        //-----------------------------------------------
        // Try to read the field as a long
        //-----------------------------------------------
        public bool parseLong(string strValue, ref long result, NumberFormatInfo fmtLocale)
        {
            // Used for CompareSize; with these styles '1,024' parses as 1024 and '1e3' as 1000.
            bool bSuccess = false;

            if (strValue != null)
            {
                long lResult = -1;
                if (fmtLocale == null)
                {
                    fmtLocale = DefaultNumberFormat;
                }

                bSuccess = System.Int64.TryParse(strValue, DefaultNumberStyles, fmtLocale, out lResult);
                if (bSuccess)
                {
                    result = lResult;
                }
            }

            return bSuccess;

        }

    }
}
