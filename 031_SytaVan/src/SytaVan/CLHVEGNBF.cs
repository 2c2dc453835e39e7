/*
 * Looks up the MOVPRB row that a given row points to, using the company, fixed type 'W', year,
 * series, document number and row number. The query runs on the DBAZI database.
 */
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Runtime.CompilerServices;

namespace SytaVan
{
	public class CLHVEGNBF : CLDVEGNBF
	{
		public CLHVEGNBF()
		{
		}

		public virtual bool GetRiga(string strDitta, DataRow dtrRigaPre, ref DataTable dttTmp)
		{
			bool getRiga = false;
			string strSQL = "";
			try
			{
				strSQL = strSQL + " SELECT MOVPRB.* FROM MOVPRB";
				strSQL = strSQL + " WHERE MOVPRB.codditt = " + CLN__STD.CStrSQL(strDitta);
				strSQL += " AND mm_tipork = 'W'";
				strSQL = strSQL + " AND mm_anno = " + CLN__STD.NTSCStr(RuntimeHelpers.GetObjectValue(dtrRigaPre["mm_anno"]));
				strSQL = strSQL + " AND mm_serie = " + CLN__STD.CStrSQL(RuntimeHelpers.GetObjectValue(dtrRigaPre["mm_serie"]));
				strSQL = strSQL + " AND mm_numdoc = " + CLN__STD.NTSCStr(RuntimeHelpers.GetObjectValue(dtrRigaPre["mm_numdoc"]));
				strSQL = strSQL + " AND mm_riga = " + CLN__STD.NTSCStr(RuntimeHelpers.GetObjectValue(dtrRigaPre["mm_riga"]));
				dttTmp = OpenRecordset(strSQL, CLE__APP.DBTIPO.DBAZI, null);
				// True only means the query ran. An empty result still returns true, so callers
				// must check dttTmp.Rows.Count.
				getRiga = true;
			}
			catch (Exception exc)
			{
				ProjectData.SetProjectError(exc);
				object self = this;
				// The SQL text is passed on so the failing query appears in the error report.
				// dttTmp is left unassigned in that case.
				CLN__STD.GestErr(exc, ref self, strSQL);
				getRiga = false;
				ProjectData.ClearProjectError();
			}
			return getRiga;
		}
	}
}
