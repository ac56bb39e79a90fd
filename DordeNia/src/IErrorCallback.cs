/*
 * Declares two callbacks, each given a condition, file, timestamp, line number and info text.
 */
using System;

namespace DordeNia
{
    public interface IErrorCallback
    {
        void ThrowError(String pCondition, String pFile, String pTimestamp, int iLine, String pInfo);

        void RepairError(String pCondition, String pFile, String pTimestamp, int iLine, String pInfo);
    }
}
