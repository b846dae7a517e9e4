using System;
using System.Collections.Generic;

namespace PmicViLibBase.ViLib
{
    /// <summary>
    /// Stands in for the TF 4.0 board's API. One simulated PMIC serves the whole process: SPMI
    /// registers by full address (lngA, the SID/PID part with a zero low byte, plus the register
    /// intB), each a byte, 0 until written.
    /// </summary>
    public class ViFpga
    {
        private static readonly Dictionary<Int64, Int32> dictSpmiRegs = new Dictionary<Int64, Int32>();
        private static readonly object oRegsLock = new object();

        private static Int32 ReadSpmi(Int64 lngAddress)
        {
            Int32 intValue;
            lock (oRegsLock)
            {
                return dictSpmiRegs.TryGetValue(lngAddress, out intValue) ? intValue : 0;
            }
        }

        /// <summary>
        /// intC words from the registers at lngA + intB onwards.
        /// </summary>
        public static Int32[] SpmiSendReadCmdExtLong(Int64 lngA, Int32 intB, Int32 intC)
        {
            // Debug.Write adds no newline, so output from successive calls runs together on one
            // line.
            System.Diagnostics.Debug.Write(lngA.ToString("X") + ", " + intB.ToString("X") + ", " + intC.ToString("X"));
            Int32[] iArray = new Int32[intC];
            for (Int32 iCount = 0; iCount <= iArray.Length - 1; iCount++)
            {
                iArray[iCount] = ReadSpmi(lngA + intB + iCount);
            }
            return iArray;
        }

        /// <summary>
        /// strData holds the bytes in hex, separated by spaces or commas ("3C" or "3C,01"); they go
        /// to the registers at lngA + intB onwards.
        /// </summary>
        public static void SpmiSendWriteCmdExtLong(Int64 lngA, Int32 intB, string strData)
        {
            System.Diagnostics.Debug.Write(lngA.ToString("X") + ", " + intB.ToString("X") + ", " + strData);
            string[] strBytes = strData.Split(new char[] {' ', ','}, StringSplitOptions.RemoveEmptyEntries);
            lock (oRegsLock)
            {
                for (Int32 iCount = 0; iCount <= strBytes.Length - 1; iCount++)
                {
                    dictSpmiRegs[lngA + intB + iCount] = Convert.ToInt32(strBytes[iCount], 16) & 0xFF;
                }
            }
        }

        public static void I2CExtCtrlWriteByte(Int32 iSlaveAddr, Int32 iRegAddr, Int32 iRegData, Int32 eBusSel, bool bIs16BitRegAddr = false)
        {
            System.Diagnostics.Debug.Write(iSlaveAddr.ToString("X") + ", " + iRegAddr.ToString("X") + ", " + iRegData.ToString("X"));
        }

        /// <summary>
        /// Returns 0 for every slave, register and bus, and logs nothing.
        /// </summary>
        public static Int32 I2CExtCtrlReadByte(Int32 iSlaveAddr, Int32 iRegAddr, Int32 eBusSel, bool bIs16BitRegAddr = false)
        {
            return 0;
        }

        public static void I2CExtCtrlWriteArray(Int32 iSlaveAddr, Int32 iRegAddr, Int32[] iRegDataArray, Int32 eBusSel, bool bIs16BitRegAddr = false)
        {
            // Only the array length is logged, not its contents; a null array throws here.
            System.Diagnostics.Debug.Write(iSlaveAddr.ToString("X") + ", " + iRegAddr.ToString("X") + ", " + iRegDataArray.Length.ToString());
        }

        public static Int32[] I2CExtCtrlReadArray(Int32 iSlaveAddr, Int32 iRegAddrStart, Int32 iLength, Int32 eBusSel, bool bIs16BitRegAddr = false)
        {
            // Element i holds i, so iLength 3 gives {0,1,2}; zero gives an empty array and a
            // negative length throws.
            Int32[] iArray = new Int32[iLength];
            for ( Int32 iCount = 0; iCount <= iArray.Length-1; iCount++) 
            {
                iArray[iCount] = iCount;
            }
            return iArray;
        }

        public enum eAhbSize : uint
        {
            byteWidth = 0,
            shortWidth = 1,
            wordWidth = 2,
        }

        public enum eI2CExtBus : int
        {
            REPLACE0 = 0,
            REPLACE1 = 1,
        }

        public enum eSeqRuntimeError : int
        {
            test = 0,
        }

        public enum eSeqWaitTrig : int
        {
            Manual = 0,
        }
    }
}
