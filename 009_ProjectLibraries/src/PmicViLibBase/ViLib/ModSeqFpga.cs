using System;
using System.Collections.Generic;

namespace PmicViLibBase.ViLib
{
    public class cSequencer
    {
        public void hi_StartMain(ViFpga.eSeqWaitTrig waitForTrig = ViFpga.eSeqWaitTrig.Manual)
        {
        }

        public void hi_AppendLocalVar(string sVarName)
        {
        }

        public void hi_EndMain()
        {
        }

        public void hi_Run(bool startManualTrigNow)
        {
        }

        /// <summary>
        /// Returns eSeqRuntimeError.test at once; timeout_s is never consulted.
        /// </summary>
        public ViFpga.eSeqRuntimeError hi_WaitForSeqToFinish(int timeout_s = 0)
        {
            return ViFpga.eSeqRuntimeError.test;
        }

        /// <summary>
        /// A new empty list on every call, so callers must cope with zero entries.
        /// </summary>
        public List<UInt32> hi_ReadDataBuf(ViFpga.eAhbSize dataSize = ViFpga.eAhbSize.wordWidth)
        {
            return new List<UInt32>();
        }

        public void hi_AppendI2CReadByte(UInt32 uiSlaveAddr, UInt32 uiRegAddr, ViFpga.eI2CExtBus eBusSel, string sReadReg, bool bPushToDataBuf, bool bIs16BitRegAddr = false)
        {
        }

        public void hi_AppendI2CWriteByte(UInt32 uiSlaveAddr, UInt32 uiRegAddr, UInt32 uiRegData, ViFpga.eI2CExtBus eBusSel, bool bIs16BitRegAddr = false)
        {
        }
    }

    public static class ModSeqFpga
    {
        /// <summary>
        /// Get a reference to the main sequencer.
        /// </summary>
        /// <returns>Return a cSequencer class from this file.</returns>
        public static cSequencer GetPrimarySequencer()
        {
            return seqPrimaryMain;
        }

        /// <summary>
        /// Get a reference to the first of the two auxiliary sequencers.
        /// </summary>
        /// <returns>Return a cSequencer class from this file.</returns>
        public static cSequencer GetAuxSequencer1()
        {
            return seqAux1Main;
        }
        /// <summary>
        /// Get a reference to the second of the two auxiliary sequencers.
        /// </summary>
        /// <returns>Return a cSequencer class from this file.</returns>
        public static cSequencer GetAuxSequencer2()
        {
            return seqAux2Main;
        }

        /// <summary>
        /// Created once at type initialization, so each getter returns the same instance on every
        /// call and any state is shared by all callers.
        /// </summary>
        private static cSequencer seqPrimaryMain = new cSequencer();
        private static cSequencer seqAux1Main = new cSequencer();
        private static cSequencer seqAux2Main = new cSequencer();
    }
}//end namespace
