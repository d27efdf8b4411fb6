/*
 * Formats DataRow contents and pending DataSet/DataTable changes as multi-line text for
 * diagnostics. It also copies rows between tables and shifts or re-tags DateTime column values.
 * DisplayRow renders a single row, and every other Display method loops over rows and calls it,
 * either directly or through a shared StringBuilder. FindAdjustTime derives a time offset from the
 * data, and AdjustTimeValues subtracts such an offset from every DateTime value; both
 * time-changing methods put rows that were Unchanged back to Unchanged. Errors in the display and
 * copy methods are recorded through MELRADEX_AssertErrAttach and then rethrown, so callers still
 * see the exception.
 */
using System;
using System.Text;
using System.Data;
using MELRADEXStdBaseLib;

/////////////////////////////////////////////////////////////////////////
// Module:          NorriVik4
// File:            DataHelper.cs
/////////////////////////////////////////////////////////////////////////

namespace NorriVik {

static class DataHelper {


    #region "Display Methods"


    /// <summary>
    /// Builds a header holding the row state and any row error, then one "Caption=value" line per
    /// column of Table, reading cells by ordinal. Table must have the same column layout as Row,
    /// because DisplayDatasetChanges passes the original table with a row from a GetChanges copy.
    /// </summary>
    public static string DisplayRow(DataTable Table, DataRow Row) {
        string rDisplay = null;
        try {
            StringBuilder sbDisplay = new StringBuilder(512);
            sbDisplay.Append("[RowState=");
            sbDisplay.Append(Row.RowState.ToString());
            sbDisplay.Append(']');

            if (Row.RowState == DataRowState.Deleted) {
                sbDisplay.Append(" --- Original values displayed for deleted record ---");
            }

            if ((Row.RowError ?? string.Empty).Length > 0) {
                sbDisplay.Append(Environment.NewLine);
                sbDisplay.Append("[RowError=");
                sbDisplay.Append(Row.RowError.ToString());
                sbDisplay.Append(']');
            }
            sbDisplay.Append(Environment.NewLine);
            foreach (DataColumn dc in Table.Columns) {
                sbDisplay.Append(dc.Caption);
                sbDisplay.Append('=');
                // A deleted row's current version cannot be read, so only Original values are
                // printed for it.
                if (Row.RowState == DataRowState.Deleted) {
                    if (Convert.IsDBNull(Row[dc.Ordinal, DataRowVersion.Original])) {
                        sbDisplay.Append("<DBNull>");
                    } else {
                        sbDisplay.Append(MELRADEXBase.DisplayObject(Row[dc.Ordinal, DataRowVersion.Original]));
                    }
                } else if (Convert.IsDBNull(Row[dc.Ordinal])) {
                    sbDisplay.Append("<DBNull>");
                    // A Modified row whose cell is now DBNull but held a value before shows both
                    // versions, for example "Name=<DBNull>, Original=Bob".
                    if (Row.RowState == DataRowState.Modified &&
                        Row.HasVersion(DataRowVersion.Original) &&
                        !Convert.IsDBNull(Row[dc.Ordinal, DataRowVersion.Original])
                         ) {
                        sbDisplay.Append(", Original=");
                        sbDisplay.Append(MELRADEXBase.DisplayObject(Row[dc.Ordinal, DataRowVersion.Original]));
                    }
                } else {
                    sbDisplay.Append(MELRADEXBase.DisplayObject(Row[dc.Ordinal]));
                    if (Row.RowState == DataRowState.Modified && Row.HasVersion(DataRowVersion.Original)) {
                        if (Convert.IsDBNull(Row[dc.Ordinal, DataRowVersion.Original])) {
                            sbDisplay.Append(", Original=<DBNull>");
                        } else if (MELRADEXBase.DisplayObject(Row[dc.Ordinal]) != MELRADEXBase.DisplayObject(Row[dc.Ordinal, DataRowVersion.Original])) {
                            sbDisplay.Append(", Original=");
                            sbDisplay.Append(MELRADEXBase.DisplayObject(Row[dc.Ordinal, DataRowVersion.Original]));
                        }
                    }
                }
                sbDisplay.Append(Environment.NewLine);
            }
            rDisplay = sbDisplay.ToString();
        } catch (Exception Exception) {
            MELRADEXCommonSource.MELRADEX_AssertErrAttach(Exception);
            throw;
        }
        return rDisplay;
    }

    /// <summary>
    /// Lists only the rows that DataTable.GetErrors returns, each under its own header; a table
    /// without errors yields an empty string.
    /// </summary>
    public static string DisplayErrorRows(DataTable Table) {
        string rDisplay;
        try {
            StringBuilder sbDisplay = new StringBuilder(512);
            foreach (DataRow dr in Table.GetErrors()) {
                sbDisplay.Append("--- Row in Error ---");
                sbDisplay.Append(Environment.NewLine);
                sbDisplay.Append(DisplayRow(Table, dr));
            }
            rDisplay = sbDisplay.ToString();
        } catch (Exception Exception) {
            MELRADEXCommonSource.MELRADEX_AssertErrAttach(Exception);
            throw;
        }
        return rDisplay;
    }


    /// <summary>
    /// Walks each table's GetChanges copy, which is null when the table has nothing pending. With
    /// AllChanges false the row cap applies to the whole dataset, not to each table.
    /// </summary>
    public static string DisplayDatasetChanges(DataSet Dataset, bool AllChanges = false) {
        string rDisplay;
        try {
            DataTable dt = null;
            StringBuilder sbDisplay = new StringBuilder(512);
            int iDisplayCnt = 0;
            if (Dataset.HasChanges()) {
                foreach (DataTable dtLocal in Dataset.Tables) {
                    dt = dtLocal.GetChanges();
                    if (dt != null && dt.Rows.Count > 0) {
                        sbDisplay.Append(string.Format("--- {0} Changes to Table {1} ---", dt.Rows.Count, dtLocal.TableName));
                        sbDisplay.Append(Environment.NewLine);
                        foreach (DataRow dr in dt.Rows) {
                            // The counter starts at 0 and the break happens once it exceeds 3, so
                            // at most four rows are printed. Because the counter is shared across
                            // tables, a later table can still print its header with its full
                            // change count but show no rows.
                            if (iDisplayCnt > 3 && !AllChanges) break;
                            sbDisplay.Append(DisplayRow(dtLocal, dr));
                            sbDisplay.Append(Environment.NewLine);
                            iDisplayCnt++;
                        }
                    }
                }
            } else {
                sbDisplay.Append("There are no changes pending for dataset.");
            }
            rDisplay = sbDisplay.ToString();
        } catch (Exception Exception) {
            MELRADEXCommonSource.MELRADEX_AssertErrAttach(Exception);
            throw;
        }
        return rDisplay;
    }

    /// <summary>
    /// Works like DisplayDatasetChanges for a single table. The header gives the full count of
    /// changed rows, while only four rows are shown unless AllChanges is true.
    /// </summary>
    public static string DisplayDataTableChanges(DataTable Table, bool AllChanges = false) {
        string rDisplay;
        try {
            DataTable dt = null;
            StringBuilder sbDisplay = new StringBuilder(512);
            int iDisplayCnt = 0;
            dt = Table.GetChanges();
            if (dt != null && dt.Rows.Count > 0) {
                sbDisplay.Append(string.Format("--- {0} Changes to Table {1} ---", dt.Rows.Count, Table.TableName));
                sbDisplay.Append(Environment.NewLine);
                foreach (DataRow dr in dt.Rows) {
                    if (iDisplayCnt > 3 && !AllChanges) break;
                    sbDisplay.Append(DisplayRow(Table, dr));
                    sbDisplay.Append(Environment.NewLine);
                    iDisplayCnt++;
                }
            } else {
                sbDisplay.Append(string.Format("--- There are no changes pending for Table {0} ---", Table.TableName));
            }
            rDisplay = sbDisplay.ToString();
        } catch (Exception Exception) {
            MELRADEXCommonSource.MELRADEX_AssertErrAttach(Exception);
            throw;
        }
        return rDisplay;
    }

    /// <summary>
    /// All tables append to one builder. Here the four-row cap is counted per table, and it only
    /// applies when AllRows is false, which is not the default.
    /// </summary>
    public static string DisplayDatasetRows(DataSet Dataset, bool AllRows = true) {
        string rDisplay;
        try {
            StringBuilder sbDisplay = new StringBuilder(512);
            foreach (DataTable dt in Dataset.Tables) {
                DisplayTableRows(dt, sbDisplay, AllRows);
            }
            rDisplay = sbDisplay.ToString();
        } catch (Exception Exception) {
            MELRADEXCommonSource.MELRADEX_AssertErrAttach(Exception);
            throw;
        }
        return rDisplay;
    }

    /// <summary>
    /// Public entry point that owns the buffer; the private overload below appends to a caller's
    /// builder so several tables can share one output string.
    /// </summary>
    public static string DisplayTableRows(DataTable Table, bool AllRows = true) {
        StringBuilder sbDisplay = new StringBuilder(2048);
        DisplayTableRows(Table, sbDisplay, AllRows);
        return sbDisplay.ToString();
    }

    /// <summary>
    /// Counts every row in Table.Rows, including deleted ones, in the header. DisplayRow prints
    /// Original values for deleted rows. The cap counter is local, so it restarts for each table.
    /// </summary>
    private static void DisplayTableRows(DataTable Table, StringBuilder OutputString, bool AllRows = true) {
        try {
            int iDisplayCnt = 0;
            OutputString.Append(string.Format("--- {0} Rows in Table {1} ---", Table.Rows.Count, Table.TableName));
            OutputString.Append(Environment.NewLine);
            foreach (DataRow dr in Table.Rows) {
                if (iDisplayCnt > 3 && !AllRows) break;
                OutputString.Append(DisplayRow(Table, dr));
                OutputString.Append(Environment.NewLine);
                iDisplayCnt++;
            }
        } catch (Exception Exception) {
            MELRADEXCommonSource.MELRADEX_AssertErrAttach(Exception);
            throw;
        }
    }
    #endregion

    #region "Data and Time Zone Copy and Adjust Methods"

    // Copy a single dataRow
    public static void CopyDataRow(DataTable SourceTable, DataRow SourceRow, DataRow DestRow) {
        try {

            // Matches columns by name, so DestRow needs a column with every source column's name,
            // and its other columns are left untouched. Values come from the source row's default
            // version.
            foreach (DataColumn dc in SourceTable.Columns) {
                DestRow[dc.ColumnName] = SourceRow[dc];
            }
        } catch (Exception Exception) {
            MELRADEXCommonSource.MELRADEX_AssertErrAttach(Exception);
            throw;
        }
    } // End of CopyDataRow


    //Copy dataTable Source to DestTable
    public static void CopyDataTable(DataTable SourceTable, DataTable DestTable) {
        try {

            DataRow drTemp = null;
            // Deleted source rows are skipped because their current values cannot be read. Each
            // copied row is added through Rows.Add, so it starts in the Added state in DestTable.
            foreach (DataRow drSource in SourceTable.Rows) {
                if (drSource.RowState != DataRowState.Deleted) {
                    drTemp = DestTable.NewRow();
                    foreach (DataColumn dc in SourceTable.Columns) {
                        drTemp[dc.ColumnName] = drSource[dc];
                    }
                    DestTable.Rows.Add(drTemp);
                }
            }
        } catch (Exception Exception) {
            MELRADEXCommonSource.MELRADEX_AssertErrAttach(Exception);
            throw;
        }
    } // End of CopyDataTable


    /// <summary>
    /// Subtracts TimeDelta from every non-null DateTime cell in non-deleted rows. For example, a
    /// delta of 5 hours turns 14:00 into 09:00. A zero delta returns at once and writes no log
    /// entry.
    /// </summary>
    public static void AdjustTimeValues(TimeSpan TimeDelta, DataTable Table) {
        if (TimeDelta != TimeSpan.Zero) {
            int iAdjustCount = 0;
            DataRowState enmOrigRowstate;
            foreach (DataRow drTemp in Table.Rows) {
                if (drTemp.RowState != DataRowState.Deleted) {
                    enmOrigRowstate = drTemp.RowState;
                    foreach (DataColumn dc in Table.Columns) {
                        if (!Convert.IsDBNull(drTemp[dc.Ordinal]) && dc.DataType == typeof(DateTime)) {
                            drTemp[dc] = Convert.ToDateTime(drTemp[dc]) - TimeDelta;
                            ++iAdjustCount;
                        }
                    }
                    // Writing the cells marks an Unchanged row as Modified. AcceptChanges turns it
                    // back to Unchanged, so the shift is not reported as a pending change. Rows
                    // that were already Added or Modified keep their state.
                    if (drTemp.RowState == DataRowState.Modified && enmOrigRowstate == DataRowState.Unchanged) {
                        drTemp.AcceptChanges();
                    }
                }
            }

            if (MELRADEXCommonSource.IsMELRADEXCommonInitialized && MELRADEXCommonSource.cMELRADEX.cMELRADEXLog.LogIsActive) {
                MELRADEXCommonSource.cMELRADEX.cMELRADEXLog.InsertMsg(string.Format("AdjustTimeValues altered {0} values for table={1}", iAdjustCount, Table.TableName), true, true);
            }
        }
    }

    /// <summary>
    /// Applies the same delta to each table in turn, and each table writes its own log line.
    /// </summary>
    public static void AdjustTimeValues(TimeSpan TimeDelta, DataSet DataSet) {
        foreach (DataTable dt in DataSet.Tables) {
            AdjustTimeValues(TimeDelta, dt);
        }
    }

    /// <summary>
    /// Searches for a non-null DateTime that lies within one day of MELRADEXBase.DBDateZero but is
    /// not equal to it, and returns its distance from DBDateZero. For example, a value of
    /// DBDateZero plus 5 hours gives 5 hours, and passing that to AdjustTimeValues moves the value
    /// back onto DBDateZero.
    /// </summary>
    public static TimeSpan FindAdjustTime(DataTable Table) {
        TimeSpan rTimeDelta;
        DateTime dtHigh = MELRADEXBase.DBDateZero.AddDays(1);
        DateTime dtLow = MELRADEXBase.DBDateZero.AddDays(-1);
        rTimeDelta = TimeSpan.Zero;
        foreach (DataRow drTemp in Table.Rows) {
            if (drTemp.RowState != DataRowState.Deleted) {
                foreach (DataColumn dc in Table.Columns) {
                    if (!Convert.IsDBNull(drTemp[dc.Ordinal]) && dc.DataType == typeof(DateTime)) {
                        DateTime dt = Convert.ToDateTime(drTemp[dc]);
                        if (dt <= dtHigh && dt >= dtLow && dt != MELRADEXBase.DBDateZero) {
                            rTimeDelta = dt - MELRADEXBase.DBDateZero;
                            // The break only leaves the column loop for this row, so the scan goes
                            // on through later rows and the last row with a match sets the result.
                            // If there is no match, the result is TimeSpan.Zero.
                            break;
                        }
                    }
                }
            }
        }

        if (MELRADEXCommonSource.IsMELRADEXCommonInitialized && MELRADEXCommonSource.cMELRADEX.cMELRADEXLog.LogIsActive && rTimeDelta != TimeSpan.Zero) {
            MELRADEXCommonSource.cMELRADEX.cMELRADEXLog.InsertMsg(string.Format("FindAdjustTime computed as {0} minutes from table={1}", rTimeDelta.TotalMinutes, Table.TableName), true, true);
        }
        return rTimeDelta;
    }

    /// <summary>
    /// Returns the delta of the first table that yields a non-zero one, or TimeSpan.Zero if none
    /// does.
    /// </summary>
    public static TimeSpan FindAdjustTime(DataSet DataSet) {
        TimeSpan rTimeDelta = new TimeSpan();
        foreach (DataTable dt in DataSet.Tables) {
            rTimeDelta = FindAdjustTime(dt);
            if (rTimeDelta != TimeSpan.Zero) break;
        }
        return rTimeDelta;
    }

    public static void ForceAllUTCTimes(DataSet DataSet) {
        foreach (DataTable dt in DataSet.Tables) {
            ForceAllUTCTimes(dt);
        }
    }

    /// <summary>
    /// Re-tags every non-null DateTime in non-deleted rows with DateTimeKind.Unspecified while
    /// keeping its clock value, and counts each cell written.
    /// </summary>
    public static void ForceAllUTCTimes(DataTable Table) {
        int iAdjustCount = 0;
        DataRowState enmOrigRowstate;

        foreach (DataRow drTemp in Table.Rows) {
            if (drTemp.RowState != DataRowState.Deleted) {
                enmOrigRowstate = drTemp.RowState;
                foreach (DataColumn dc in Table.Columns) {
                    if (!Convert.IsDBNull(drTemp[dc.Ordinal]) && dc.DataType == typeof(DateTime)) {
                        drTemp[dc] = DateTime.SpecifyKind(Convert.ToDateTime(drTemp[dc]), DateTimeKind.Unspecified);
                        ++iAdjustCount;
                    }
                }
                // As in AdjustTimeValues, a row that was Unchanged before the rewrite is accepted
                // again so it does not appear as a pending change.
                if (drTemp.RowState == DataRowState.Modified && enmOrigRowstate == DataRowState.Unchanged) {
                    drTemp.AcceptChanges();
                }
            }
        }
        if (MELRADEXCommonSource.IsMELRADEXCommonInitialized && MELRADEXCommonSource.cMELRADEX.cMELRADEXLog.LogIsActive) {
            MELRADEXCommonSource.cMELRADEX.cMELRADEXLog.InsertMsg(string.Format("AdjustTimeValues altered {0} values for table={1}", iAdjustCount, Table.TableName), true, true);
        }
    }


    #endregion
}
}
