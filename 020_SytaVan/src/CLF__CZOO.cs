/*
 * Overrides the base zoom so that the code ZOOMCONFERIMENTI opens a lookup chosen by a
 * configuration setting, while every other zoom code goes unchanged to the base class. The first
 * semicolon-separated entry of the setting gives a configuration name and an agent name, and a
 * fixed pair is used when no name comes from it. A filter object carries the request into
 * RunZoomNet and returns the picked value in strOut, which is written into the edit control and
 * passed to WriteTextDB. Any exception is routed through GestError and rethrown as NTSException.
 */
#pragma warning disable 0008,0162,0219,0219,0219,0414
#pragma warning disable 0104

using System;

using DevExpress.XtraEditors;

using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

using static Microsoft.VisualBasic.Conversion;
using static Microsoft.VisualBasic.CompilerServices.Utils;
using static Microsoft.VisualBasic.CompilerServices.Operators;
using static Microsoft.VisualBasic.CompilerServices.ProjectData;
using static Microsoft.VisualBasic.CompilerServices.LikeOperator;
using static Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute;

using static SytaVan.CLE__STD;
using static SytaVan.CLE__ZOOX;
using static SytaVan.CLE__APP;
using static SytaVan.CLE__GLOB;
using static SytaVan.CLE__LOG;
using static SytaVan.CLE__MENU;

namespace SytaVan
{
    public class CLF__CZOO : CLE__CZOO
    {
        public CLF__CZOO()
        {
        }

        public override void Zoom(string strPrgZoom, ref ButtonEdit edCtrl, string strDitta, string strFiltriVb6, CLE__CLDP oFiltriTb)
        {
            string agentName = "";
            string confName = "";
            // Binary comparison, so the zoom code must match in exact case.
            if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(strPrgZoom, "ZOOMCONFERIMENTI", false) == 0)
            {
                object filtriObj;
                try
                {
                    string setting;
                    setting = this.oMenu.GetSettingBus("OPZIONI", ".", ".", strPrgZoom, "", " ", "");
                    if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(setting, "", false) != 0)
                    {
                        string[] confNameArray;
                        confNameArray = Strings.Split(setting, ";", -1, Constants.vbTextCompare);
                        if (Information.UBound(confNameArray) >= Information.LBound(confNameArray))
                        {
                            string[] nameParts;
                            nameParts = Strings.Split(confNameArray[0], ".", -1, Constants.vbTextCompare);
                            // A single part means no agent is given: for an entry such as BN15CONF
                            // the agent becomes FRM plus everything from the third character,
                            // FRM15CONF. With dots, only the first two parts are used.
                            if (Information.UBound(nameParts) == Information.LBound(nameParts))
                            {
                                confName = confNameArray[0];
                                agentName = "FRM" + confName.Substring(2);
                            }
                            else
                            {
                                confName = nameParts[0];
                                agentName = nameParts[1];
                            }
                        }
                    }

                    if (oFiltriTb == null)
                        oFiltriTb = new CLE__CLDP();
                    // Reached with an empty name when the setting is missing or its first dotted
                    // part is empty; the fixed pair then applies.
                    if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(confName, "", false) == 0)
                    {
                        confName = "BN15CONF";
                        agentName = "FRM15SECO";
                    }
                    // RunZoomNet takes the filter by ref as object; afterwards the result is read
                    // from oFiltriTb.strOut.
                    filtriObj = oFiltriTb;
                    this.oMenu.RunZoomNet("SytaVan", agentName, "", confName, strPrgZoom, strDitta, ref filtriObj);
                    // The non-short-circuit & evaluates both sides, and oFiltriTb cannot be null
                    // here.
                    if (edCtrl != null & Microsoft.VisualBasic.CompilerServices.Operators.CompareString(oFiltriTb.strOut, "", false) != 0)
                    {
                        edCtrl.Text = oFiltriTb.strOut;
                        WriteTextDB(edCtrl);
                    }
                }
                catch (Exception exc)
                {
                    ProjectData.SetProjectError(exc);
                    // The same variable is reused to pass this instance by ref to GestError.
                    filtriObj = this;
                    throw new NTSException(CLN__STD.GestError(exc, ref filtriObj, "", "", "", false));
                }
            }
            else
            {
                base.Zoom(strPrgZoom, ref edCtrl, strDitta, strFiltriVb6, oFiltriTb);
            }
        }
    }
}
