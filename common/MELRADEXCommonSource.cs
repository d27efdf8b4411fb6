/*
 * Holds process-wide shared state for the library: a single MELRADEXBase instance that is created
 * on first use, a ResourceManager for message text found in the calling assembly, and an on/off
 * flag for messages. MELRADEX_Msg looks up text by key or by message number, falls back to
 * "Undefined Msg: ..." when the text is missing, and logs the English text when the UI culture is
 * not English. MELRADEX_AssertErrAttach is the common error sink used by the other helpers. It
 * records the exception on the shared instance and flushes buffered log lines when the recorded
 * severity is high. Separate locks guard the creation of the instance and of the resource manager.
 */
using System;

using System.Data;
using System.Reflection;
using System.Resources;
using System.Diagnostics;
using System.Globalization;
using System.Data.SqlTypes;

using MELRADEXStdBaseLib;

/////////////////////////////////////////////////////////////////////////
// Module:          NorriVik4
// File:            MELRADEXCommonSource.cs
/////////////////////////////////////////////////////////////////////////


static class MELRADEXCommonSource {

    private static readonly object m_LockTextResourceMgr = new object();
    private static readonly object m_LockcMELRADEX = new object();
    private static ResourceManager m_TextResourceMgr;
    /// <summary>
    /// Set to false when no text resources are found or when a MissingManifestResourceException
    /// occurs. Nothing here sets it back to true except an explicit assignment through the
    /// property.
    /// </summary>
    private static bool m_MELRADEX_MsgEnabled = true;
    private static bool m_MsgInit;
    private static readonly CultureInfo m_EnglishCultureInfo = new CultureInfo("en-US");
    private static MELRADEXBase _cMELRADEX = null;




    /// <summary>
    /// The getter creates a default instance under the lock if none exists, so reading this
    /// property always returns an instance. The setter accepts null, which clears the instance, or
    /// a first assignment. Replacing an existing instance with a different non-null one is refused
    /// and logged with a stack trace, and reassigning the same instance does nothing.
    /// </summary>
    internal static MELRADEXBase cMELRADEX {
        get {
            lock (m_LockcMELRADEX) {
                if (_cMELRADEX == null) {
                    _cMELRADEX = new MELRADEXBase("SPI", MELRADEXBase.ProductIds.None, MELRADEX_ProductVersion(), MELRADEX_AssemblyFileVersion(), false);
                }
                return _cMELRADEX;
            }
        }
        set {
            lock (m_LockcMELRADEX) {
                if (value == null || _cMELRADEX == null) {
                    _cMELRADEX = value;
                } else if (value != _cMELRADEX) {
                    _cMELRADEX.cMELRADEXLog.InsertMsg(string.Format(
                        "Attempt to change instance of MELRADEXBase from Instance={0} to {1} ignored. ",
                        _cMELRADEX.InstanceId.ToString(),
                        value.InstanceId.ToString()) +
                        Environment.NewLine +
                        MELRADEXBase.StackTrace(), true, true);
                }
            }
        }
    }

    /// <summary>
    /// Reads the field directly without going through cMELRADEX, so checking initialization never
    /// creates the default instance.
    /// </summary>
    internal static bool IsMELRADEXCommonInitialized {
        get {
            return _cMELRADEX != null;
        }
    }

    /// <summary>
    /// The scan runs once: after m_MsgInit is set, later calls return the cached manager, even when
    /// it is null, unless ForceInit clears it. The manager's base name is the first manifest
    /// resource name ending in ".spitext.resources", with ".resources" removed.
    /// </summary>
    internal static ResourceManager TextResourceMgr(bool ForceInit = false) {
        lock (m_LockTextResourceMgr) {
            if (m_MsgInit) {
                if (ForceInit) {
                    m_TextResourceMgr = null;
                } else {
                    return m_TextResourceMgr;
                }
            }
            m_MsgInit = true;
            if (m_TextResourceMgr == null) {
                foreach (string resourceName in Assembly.GetCallingAssembly().GetManifestResourceNames()) {
                    if (resourceName.ToLowerInvariant().EndsWith(".spitext.resources")) {
                        m_TextResourceMgr = new ResourceManager(resourceName.Substring(0, resourceName.Length - (".resources").Length), Assembly.GetCallingAssembly());
                        break;
                    }
                }
            }
        }
        // Runs after the lock is released. The MELRADEX_Msg call reenters this method but returns at
        // the m_MsgInit check, so it cannot loop.
        if (m_TextResourceMgr == null) {
            MELRADEX_MsgEnabled = false;
        } else {
            MELRADEX_Msg("xlxll");
        }
        return m_TextResourceMgr;
    }

    /// <summary>
    /// Reading this property triggers resource initialization, and it reports false whenever no
    /// resource manager was found, whatever value was last assigned.
    /// </summary>
    internal static bool MELRADEX_MsgEnabled {
        get {
            if (TextResourceMgr() == null) {
                m_MELRADEX_MsgEnabled = false;
            }
            return m_MELRADEX_MsgEnabled;
        }
        set { m_MELRADEX_MsgEnabled = value; }
    }

    /// <summary>
    /// Looks the key up in the current UI culture and returns "Undefined Msg: " followed by the key
    /// when it is absent. A missing resource file also turns messages off. The English text is
    /// logged only when a shared instance already exists, because the check goes through _cMELRADEX
    /// and so never creates one.
    /// </summary>
    internal static string MELRADEX_Msg(string Key) {
        string rVal = null;

        try {
            ResourceManager MgrTemp = TextResourceMgr();
            if (MgrTemp != null) {
                rVal = MgrTemp.GetString(Key);
            }
            if (rVal == null) {
                rVal = "Undefined Msg: " + Key;
            } else if (!CultureInfo.CurrentUICulture.Name.StartsWith("en-") &&
                        _cMELRADEX != null && cMELRADEX.cMELRADEXLog.LogIsActive) {
                // MgrTemp is non-null here, because rVal could only have been set through it.
                string rEnglish = MgrTemp.GetString(Key, m_EnglishCultureInfo);
                if (rEnglish != rVal) {
                    _cMELRADEX.cMELRADEXLog.InsertMsg("MELRADEX_Msg " + Key + "=" + rEnglish.ToString(), true, true);
                }
            }
        } catch (MissingManifestResourceException Exception) {
            if (IsMELRADEXCommonInitialized) {
                MELRADEX_AssertErrAttach(Exception);
            }
            MELRADEX_MsgEnabled = false;
            rVal = "Undefined Msg: " + Key;
        } catch (Exception exception) {
            if (IsMELRADEXCommonInitialized) {
                MELRADEX_AssertErrAttach(exception);
            }
            rVal = "Undefined Msg: " + Key;
        }
        return rVal;
    }

    internal static string MELRADEX_Msg(string Key, CultureInfo CultureInfo) {
        string rVal = null;
        try {
            ResourceManager MgrTemp = TextResourceMgr();
            if (MgrTemp != null) {
                rVal = MgrTemp.GetString(Key, CultureInfo);
            }
            // In the condition below, CultureInfo.CurrentUICulture resolves to the type's static
            // property and not to the parameter, so the English copy is logged based on the
            // thread's UI culture rather than on the culture that was requested.
            if (rVal == null) {
                rVal = "Undefined Msg: " + Key;
            } else if (!CultureInfo.CurrentUICulture.Name.StartsWith("en-") &&
                        _cMELRADEX != null && _cMELRADEX.cMELRADEXLog.LogIsActive) {
                string rEnglish = MgrTemp.GetString(Key, m_EnglishCultureInfo);
                if (rEnglish != rVal) {
                    _cMELRADEX.cMELRADEXLog.InsertMsg("MELRADEX_Msg " + Key + "=" + rEnglish.ToString(), true, true);
                }
            }
        } catch (MissingManifestResourceException Exception) {
            if (IsMELRADEXCommonInitialized) {
                MELRADEX_AssertErrAttach(Exception);
            }
            MELRADEX_MsgEnabled = false;
            rVal = "Undefined Msg: " + Key;
        } catch (Exception exception) {
            if (IsMELRADEXCommonInitialized) {
                MELRADEX_AssertErrAttach(exception);
            }
            rVal = "Undefined Msg: " + Key;
        }
        return rVal;
    }

    /// <summary>
    /// The number's decimal text is used as the resource key. When the text has a '{', the inserts
    /// are applied with string.Format; otherwise they are appended, separated by spaces. For
    /// example, "Done" with inserts x and y becomes "Done x y". An undefined message also receives
    /// its inserts this way.
    /// </summary>
    internal static string MELRADEX_Msg(int MsgNumber, params string[] Inserts) {
        string rLogMsg = "";
        string rVal = null;
        try {
            ResourceManager MgrTemp = TextResourceMgr();
            if (MgrTemp != null) {
                rVal = MgrTemp.GetString(MsgNumber.ToString());
            }
            if (rVal == null) {
                rVal = "Undefined Msg: " + MsgNumber.ToString();
            } else if (!CultureInfo.CurrentUICulture.Name.StartsWith("en-") &&
                        _cMELRADEX != null && _cMELRADEX.cMELRADEXLog.LogIsActive) {
                // Keeps the English text so the finally block can log it with the same inserts
                // applied.
                rLogMsg = MgrTemp.GetString(MsgNumber.ToString(), m_EnglishCultureInfo);
            }
            if (Inserts.Length > 0) {
                if (rVal.IndexOf('{') >= 0) {
                    rVal = string.Format(rVal, Inserts);
                    if (!string.IsNullOrWhiteSpace(rLogMsg)) {
                        rLogMsg = string.Format(rLogMsg, Inserts);
                    }
                } else {
                    rVal += " " + string.Join(" ", Inserts);
                    if (!string.IsNullOrWhiteSpace(rLogMsg)) {
                        rLogMsg += " " + string.Join(" ", Inserts);
                    }
                }
            }
        } catch (FormatException) {
            // Reached when the inserts cannot satisfy the placeholders. Each "{n}" is then
            // replaced literally in order, so the placeholders that do match are still filled. An
            // insert without its "{n}" is appended to both texts.
            int rInsertNo = 0;
            // For example, "Copy {0} to {2}" with inserts a and b throws because {2} has no
            // argument. This path then gives "Copy a to {2} b": {0} is filled, and b has no {1},
            // so it is appended.
            string rRemainder = "";
            string rTemp = null;
            foreach (string rInsert in Inserts) {
                rTemp = rVal.Replace("{" + rInsertNo.ToString() + "}", rInsert);
                if (rTemp == rVal) {
                    rRemainder += " " + rInsert;
                } else {
                    rVal = rTemp;
                }
                if (!string.IsNullOrWhiteSpace(rLogMsg)) {
                    rLogMsg = rLogMsg.Replace("{" + rInsertNo.ToString() + "}", rInsert);
                }
                ++rInsertNo;
            }
            rVal += rRemainder;
            if (!string.IsNullOrWhiteSpace(rLogMsg)) {
                rLogMsg += rRemainder;
            }
        } catch (MissingManifestResourceException Exception) {
            if (IsMELRADEXCommonInitialized) {
                MELRADEX_AssertErrAttach(Exception);
            }
            MELRADEX_MsgEnabled = false;
            rVal = "Undefined Msg: " + MsgNumber.ToString();
        } catch (Exception exception) {
            if (IsMELRADEXCommonInitialized) {
                MELRADEX_AssertErrAttach(exception);
            }
            rVal = "Undefined Msg: " + MsgNumber.ToString();
        } finally {
            // Runs on every path, including errors, so the English text is logged whenever it was
            // captured and a shared instance with an active log exists.
            if (!string.IsNullOrWhiteSpace(rLogMsg) && _cMELRADEX != null && _cMELRADEX.cMELRADEXLog.LogIsActive) {
                _cMELRADEX.cMELRADEXLog.InsertMsg(rLogMsg, true, true);
            }
        }
        return rVal;
    }

    /// <summary>
    /// Compares the executing assembly's public key token with Token. It throws
    /// ApplicationException on a mismatch, or returns false when RaiseError is false.
    /// </summary>
    internal static bool MELRADEX_MsgToken(ulong Token, bool RaiseError = true) {
        byte[] bAssemblyPublicKey;
        ulong rPublicKey = 0;
        // Verify priliminary check to make sure the assembly is signed correctly
        bAssemblyPublicKey = Assembly.GetExecutingAssembly().GetName().GetPublicKeyToken();
        // Packs the eight token bytes into one ulong, with the first byte most significant; for
        // example, bytes 01 02 03 04 05 06 07 08 give 0x0102030405060708.
        for (int X = 0; X <= 7; X++) {
            rPublicKey = (rPublicKey << 8) + (ulong)bAssemblyPublicKey[X];
        }
        if (rPublicKey != Token) {
            if (RaiseError) {
                throw new ApplicationException("Assembly has invalid signature. ");
            } else {
                return false;
            }
        }
        return true;

    }

    // Extract version number of the calling assembly.
    // Detailed version includes information after the + sign.
    internal static string MELRADEX_ProductVersion() {
        string rVal;

        try {
            rVal = FileVersionInfo.GetVersionInfo(Assembly.GetCallingAssembly().Location).ProductVersion;
            // Drops everything from the last '+' onward, so "4.1.2+abc" becomes "4.1.2". A '+' at
            // position 0 is kept, because the check requires iPlus > 0.
            int iPlus = rVal.LastIndexOf("+");
            if (iPlus > 0) {
                rVal = rVal.Substring(0, iPlus);
            }
        } catch (Exception exception) {
            // Reports only when an instance exists, because the cMELRADEX getter calls this before one
            // is assigned.
            if (_cMELRADEX != null) {
                _cMELRADEX.MELRADEX_ErrAttach(0, "", false, -1, false,
                                        MELRADEXBase.EventSeverity.Error,
                                        MELRADEXBase.EventCategory.SystemError,
                                        exception);
            }
            rVal = "(Unknown)";
        }
        return rVal;
    }

    // Extract version number of the executing assembly.
    internal static string MELRADEX_AssemblyFileVersion() {
        // Reads the executing assembly's file version, while MELRADEX_ProductVersion reads the
        // calling assembly's. It returns "" when the file cannot be read.
        try {
            return FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly().Location).FileVersion;
        } catch (Exception exception) {
            if (_cMELRADEX != null) {
                _cMELRADEX.MELRADEX_ErrAttach(0, "", false, -1, false,
                                        MELRADEXBase.EventSeverity.Error,
                                        MELRADEXBase.EventCategory.SystemError,
                                        exception);
            }
            return "";
        }
    }

    /// <summary>
    /// Goes through cMELRADEX, so it creates the default instance if none exists. Buffered log lines for
    /// all threads are flushed only when the thread's recorded exception is Alert or more severe.
    /// </summary>
    internal static MELRADEXException MELRADEX_AssertErrAttach(Exception Exception, string Desc = "", string Suffix = "") {
        // The exception is recorded with Error severity. The severity tested below is read back
        // from the thread's recorded exception, not taken from the value passed here.
        cMELRADEX.MELRADEX_ErrAttach(0, Desc, false, -1, false,
                                           MELRADEXBase.EventSeverity.Error,
                                           MELRADEXBase.EventCategory.SystemError,
                                           Exception,
                                           Suffix);
        MELRADEXException rException = cMELRADEX.MELRADEX_ThreadException;
        if (rException.EventSeverity >= MELRADEXBase.EventSeverity.Alert) {
            cMELRADEX.cMELRADEXLog.FlushBufferedLinesAllThreads();
        }
        return rException;

    }





    private static string _AppPath;
    public static string AppPath {
        get {
            // The path is fetched on first use and cached; a blank result is fetched again on the
            // next read.
            if (string.IsNullOrWhiteSpace(_AppPath)) {
                _AppPath = cMELRADEX.MELRADEX_GetAppPath();
                // In debug mode, some product ids replace the fetched path with a fixed install
                // folder. Other ids keep the path from MELRADEX_GetAppPath.
                if (cMELRADEX.DebugMode) {
                    switch (cMELRADEX.MELRADEX_ProductId) {
                        case MELRADEXBase.ProductIds.SureSync50:
                        case MELRADEXBase.ProductIds.SureSync53:
                        case MELRADEXBase.ProductIds.SureSync54:
                        case MELRADEXBase.ProductIds.SureSync55:
                        case MELRADEXBase.ProductIds.SureSync56:
                            _AppPath = @"C:\Program Files (x86)\BravaDor\SureSync 9\";
                            break;
                        case MELRADEXBase.ProductIds.SureSyncMFT:
                        case MELRADEXBase.ProductIds.SureSyncMFTDemo:
                        case MELRADEXBase.ProductIds.SureSyncMFT90:
                            _AppPath = @"C:\Program Files (x86)\BravaDor\SureSync MFT\";
                            break;
                    }
                }
            }


            return _AppPath;
        }
    }


}
