/*
 * Imports kernel32 functions to load a native library, find an export by name and unload it;
 * SetLastError keeps failure codes for Marshal.GetLastWin32Error.
 */
using System;
using System.Runtime.InteropServices;

namespace PelteTia
{
    static class UnsafeMethods
    {
        [DllImport("kernel32.dll", SetLastError = true)]
        internal static extern IntPtr LoadLibrary(string libraryName);

        [DllImport("kernel32.dll", SetLastError = true)]
        internal static extern bool FreeLibrary(IntPtr hModule);

        [DllImport("kernel32.dll", SetLastError = true)]
        internal static extern IntPtr GetProcAddress(IntPtr hModule, string procName);
    }
}
