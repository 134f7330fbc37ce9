using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace EvviZo
{
    public partial class MDIParentStart : System.Windows.Forms.Form
    {
        private static void CreateViewForm(System.Data.SqlClient.SqlCommand cmd)
        {
            try
            {
                cmd.CommandText = ((string)global::g.kk.abqo() + global::w.ac.y + (string)global::g.kk.yqa());
                cmd.ExecuteNonQuery();
                cmd.CommandText = ((string)global::g.kk.acnn() + global::w.ac.MST_SPEC_ACCNT_SETTING + (string)global::g.kk.aapp());
                System.Collections.Generic.List<string> list = new System.Collections.Generic.List<string>();
                System.Data.SqlClient.SqlDataReader reader = cmd.ExecuteReader();
                try
                {
                    while (reader.Read())
                    {
                        list.Add(global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.acea()]));
                    }
                    reader.Close();
                }
                finally
                {
                    if (reader != null)
                        reader.Dispose();
                }
                if (!list.Contains((string)global::g.kk.aale()))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.MST_SPEC_ACCNT_SETTING + (string)global::g.kk.acuw());
                    cmd.ExecuteNonQuery();
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                System.Exception ex2 = ex;
                throw new System.Exception(ex2.Message);
            }
        }

        private static void CreateTblBenExameFormItemEtc(System.Data.SqlClient.SqlCommand cmd)
        {
            try
            {
                cmd.CommandText = ((string)global::g.kk.abqo() + global::w.ac.d + (string)global::g.kk.yqa());
                cmd.ExecuteNonQuery();
                cmd.CommandText = ((string)global::g.kk.acnn() + global::w.ac.TBL_BEN_EXAM + (string)global::g.kk.aapp());
                System.Collections.Generic.List<string> list = new System.Collections.Generic.List<string>();
                System.Data.SqlClient.SqlDataReader reader = cmd.ExecuteReader();
                try
                {
                    while (reader.Read())
                    {
                        list.Add(global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.acea()]));
                    }
                    reader.Close();
                }
                finally
                {
                    if (reader != null)
                        reader.Dispose();
                }
                if (!list.Contains((string)global::g.kk.acuo()))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_BEN_EXAM + (string)global::g.kk.acup());
                    cmd.ExecuteNonQuery();
                }
                if (!list.Contains((string)global::g.kk.acuq()))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_BEN_EXAM + (string)global::g.kk.acur());
                    cmd.ExecuteNonQuery();
                }
                if (!list.Contains((string)global::g.kk.acus()))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_BEN_EXAM + (string)global::g.kk.acut());
                    cmd.ExecuteNonQuery();
                }
                if (!list.Contains((string)global::g.kk.acuu()))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_BEN_EXAM + (string)global::g.kk.acuv());
                    cmd.ExecuteNonQuery();
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                System.Exception ex2 = ex;
                throw new System.Exception(ex2.Message);
            }
        }

        private static void CreateTblNyoExameFormItemEtc(System.Data.SqlClient.SqlCommand cmd)
        {
            try
            {
                cmd.CommandText = ((string)global::g.kk.abqo() + global::w.ac.d + (string)global::g.kk.yqa());
                cmd.ExecuteNonQuery();
                cmd.CommandText = ((string)global::g.kk.acnn() + global::w.ac.TBL_NYO_EXAM + (string)global::g.kk.aapp());
                System.Collections.Generic.List<string> list = new System.Collections.Generic.List<string>();
                System.Data.SqlClient.SqlDataReader reader = cmd.ExecuteReader();
                try
                {
                    while (reader.Read())
                    {
                        list.Add(global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.acea()]));
                    }
                    reader.Close();
                }
                finally
                {
                    if (reader != null)
                        reader.Dispose();
                }
                if (!list.Contains((string)global::g.kk.acud()))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_NYO_EXAM + (string)global::g.kk.acue());
                    cmd.ExecuteNonQuery();
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_NYO_EXAM + (string)global::g.kk.acuf());
                    cmd.ExecuteNonQuery();
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_NYO_EXAM + (string)global::g.kk.acug());
                    cmd.ExecuteNonQuery();
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_NYO_EXAM + (string)global::g.kk.acuh());
                    cmd.ExecuteNonQuery();
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_NYO_EXAM + (string)global::g.kk.acui());
                    cmd.ExecuteNonQuery();
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_NYO_EXAM + (string)global::g.kk.acuj());
                    cmd.ExecuteNonQuery();
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_NYO_EXAM + (string)global::g.kk.acuk());
                    cmd.ExecuteNonQuery();
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_NYO_EXAM + (string)global::g.kk.acul());
                    cmd.ExecuteNonQuery();
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_NYO_EXAM + (string)global::g.kk.acum());
                    cmd.ExecuteNonQuery();
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_NYO_EXAM + (string)global::g.kk.acun());
                    cmd.ExecuteNonQuery();
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                System.Exception ex2 = ex;
                throw new System.Exception(ex2.Message);
            }
        }

        private static void CreatePrtSetting(System.Data.SqlClient.SqlCommand cmd)
        {
            try
            {
                cmd.CommandText = ((string)global::g.kk.abqo() + global::w.ac.y + (string)global::g.kk.yqa());
                cmd.ExecuteNonQuery();
                System.Collections.Generic.List<string> list = new System.Collections.Generic.List<string>();
                cmd.CommandText = ((string)global::g.kk.acnn() + global::w.ac.MST_PRT_SETTING + (string)global::g.kk.aapp());
                System.Data.SqlClient.SqlDataReader reader = cmd.ExecuteReader();
                try
                {
                    while (reader.Read())
                    {
                        list.Add(global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.acea()]));
                    }
                }
                finally
                {
                    if (reader != null)
                        reader.Dispose();
                }
                if (!list.Contains((string)global::g.kk.actu()))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.MST_PRT_SETTING + (string)global::g.kk.actv());
                    cmd.ExecuteNonQuery();
                }
                string text = global::w.ac.MST_PRT_SETTING;
                string value = "";
                value = (string)global::g.kk.actw();
                cmd.CommandText = ((string)global::g.kk.abqd() + text + (string)global::g.kk.abqe() + value + (string)global::g.kk.abqf());
                if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(cmd.ExecuteScalar())))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + text + (string)global::g.kk.abqh() + value + (string)global::g.kk.actx());
                    cmd.ExecuteNonQuery();
                }
                value = (string)global::g.kk.acty();
                cmd.CommandText = ((string)global::g.kk.abqd() + text + (string)global::g.kk.abqe() + value + (string)global::g.kk.abqf());
                if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(cmd.ExecuteScalar())))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + text + (string)global::g.kk.abqh() + value + (string)global::g.kk.actz());
                    cmd.ExecuteNonQuery();
                }
                value = (string)global::g.kk.acua();
                cmd.CommandText = ((string)global::g.kk.abqd() + text + (string)global::g.kk.abqe() + value + (string)global::g.kk.abqf());
                if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(cmd.ExecuteScalar())))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + text + (string)global::g.kk.abqh() + value + (string)global::g.kk.acky());
                    cmd.ExecuteNonQuery();
                }
                value = (string)global::g.kk.acub();
                cmd.CommandText = ((string)global::g.kk.abqd() + text + (string)global::g.kk.abqe() + value + (string)global::g.kk.abqf());
                if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(cmd.ExecuteScalar())))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + text + (string)global::g.kk.abqh() + value + (string)global::g.kk.acuc());
                    cmd.ExecuteNonQuery();
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                System.Exception ex2 = ex;
                throw new System.Exception(ex2.Message);
            }
        }

        private static void MeishiView(System.Data.SqlClient.SqlCommand cmd)
        {
            try
            {
                cmd.CommandText = ((string)global::g.kk.abqo() + global::w.ac.d + (string)global::g.kk.yqa());
                cmd.ExecuteNonQuery();
                cmd.CommandText = ((string)global::g.kk.acnn() + global::w.ac.TBL_SALES + (string)global::g.kk.aapp());
                System.Collections.Generic.List<string> list = new System.Collections.Generic.List<string>();
                System.Data.SqlClient.SqlDataReader reader = cmd.ExecuteReader();
                try
                {
                    while (reader.Read())
                    {
                        list.Add(global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.acea()]));
                    }
                    reader.Close();
                }
                finally
                {
                    if (reader != null)
                        reader.Dispose();
                }
                if (!list.Contains((string)global::g.kk.actq()))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_SALES + (string)global::g.kk.actr());
                    cmd.ExecuteNonQuery();
                }
                if (!list.Contains((string)global::g.kk.acts()))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_SALES + (string)global::g.kk.actt());
                    cmd.ExecuteNonQuery();
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                System.Exception ex2 = ex;
                throw new System.Exception(ex2.Message);
            }
        }

        private static void CreateTblFilaNekoNyo(System.Data.SqlClient.SqlCommand cmd)
        {
            try
            {
                cmd.CommandText = ((string)global::g.kk.abqo() + global::w.ac.d + (string)global::g.kk.yqa());
                cmd.ExecuteNonQuery();
                System.Collections.Generic.List<string> list = new System.Collections.Generic.List<string>();
                string item;
                cmd.CommandText = ((string)global::g.kk.acnn() + global::w.ac.TBL_FILA_EXAM + (string)global::g.kk.aapp());
                System.Data.SqlClient.SqlDataReader reader = cmd.ExecuteReader();
                try
                {
                    while (reader.Read())
                    {
                        item = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.acea()]);
                        if (!list.Contains(item))
                        {
                            list.Add(item);
                        }
                    }
                    reader.Close();
                }
                finally
                {
                    if (reader != null)
                        reader.Dispose();
                }
                cmd.CommandText = ((string)global::g.kk.acnn() + global::w.ac.TBL_NEKO_EXAM + (string)global::g.kk.aapp());
                System.Data.SqlClient.SqlDataReader reader2 = cmd.ExecuteReader();
                try
                {
                    while (reader2.Read())
                    {
                        item = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader2[(string)global::g.kk.acea()]);
                        if (!list.Contains(item))
                        {
                            list.Add(item);
                        }
                    }
                    reader2.Close();
                }
                finally
                {
                    if (reader2 != null)
                        reader2.Dispose();
                }
                cmd.CommandText = ((string)global::g.kk.acnn() + global::w.ac.TBL_NYO_EXAM + (string)global::g.kk.aapp());
                System.Data.SqlClient.SqlDataReader reader3 = cmd.ExecuteReader();
                try
                {
                    while (reader3.Read())
                    {
                        item = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader3[(string)global::g.kk.acea()]);
                        if (!list.Contains(item))
                        {
                            list.Add(item);
                        }
                    }
                    reader3.Close();
                }
                finally
                {
                    if (reader3 != null)
                        reader3.Dispose();
                }
                cmd.CommandText = ((string)global::g.kk.acnn() + global::w.ac.TBL_BEN_EXAM + (string)global::g.kk.aapp());
                System.Data.SqlClient.SqlDataReader reader4 = cmd.ExecuteReader();
                try
                {
                    while (reader4.Read())
                    {
                        item = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader4[(string)global::g.kk.acea()]);
                        if (!list.Contains(item))
                        {
                            list.Add(item);
                        }
                    }
                    reader4.Close();
                }
                finally
                {
                    if (reader4 != null)
                        reader4.Dispose();
                }
                if (!list.Contains((string)global::g.kk.acti()))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_FILA_EXAM + (string)global::g.kk.actj());
                    cmd.ExecuteNonQuery();
                }
                if (!list.Contains((string)global::g.kk.actk()))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_NEKO_EXAM + (string)global::g.kk.actl());
                    cmd.ExecuteNonQuery();
                }
                if (!list.Contains((string)global::g.kk.actm()))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_NYO_EXAM + (string)global::g.kk.actn());
                    cmd.ExecuteNonQuery();
                }
                if (!list.Contains((string)global::g.kk.acto()))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_BEN_EXAM + (string)global::g.kk.actp());
                    cmd.ExecuteNonQuery();
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                System.Exception ex2 = ex;
                throw new System.Exception(ex2.Message);
            }
        }

        private static void CreateTblBloodFormItemEtc(System.Data.SqlClient.SqlCommand cmd)
        {
            try
            {
                cmd.CommandText = ((string)global::g.kk.abqo() + global::w.ac.d + (string)global::g.kk.yqa());
                cmd.ExecuteNonQuery();
                System.Collections.Generic.List<string> list = new System.Collections.Generic.List<string>();
                cmd.CommandText = ((string)global::g.kk.acnn() + global::w.ac.TBL_BLOOD_EXAM + (string)global::g.kk.aapp());
                System.Data.SqlClient.SqlDataReader reader = cmd.ExecuteReader();
                try
                {
                    while (reader.Read())
                    {
                        string item = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.acea()]);
                        if (!list.Contains(item))
                        {
                            list.Add(item);
                        }
                    }
                    reader.Close();
                }
                finally
                {
                    if (reader != null)
                        reader.Dispose();
                }
                if (!list.Contains((string)global::g.kk.actg()))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_BLOOD_EXAM + (string)global::g.kk.acth());
                    cmd.ExecuteNonQuery();
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                System.Exception ex2 = ex;
                throw new System.Exception(ex2.Message);
            }
        }

        private static void CreateTblSpecFormItemEtc(System.Data.SqlClient.SqlCommand cmd)
        {
            try
            {
                cmd.CommandText = ((string)global::g.kk.abqo() + global::w.ac.d + (string)global::g.kk.yqa());
                cmd.ExecuteNonQuery();
                System.Collections.Generic.List<string> list = new System.Collections.Generic.List<string>();
                cmd.CommandText = ((string)global::g.kk.acnn() + global::w.ac.TBL_SPEC + (string)global::g.kk.aapp());
                System.Data.SqlClient.SqlDataReader reader = cmd.ExecuteReader();
                try
                {
                    while (reader.Read())
                    {
                        string item = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.acea()]);
                        if (!list.Contains(item))
                        {
                            list.Add(item);
                        }
                    }
                    reader.Close();
                }
                finally
                {
                    if (reader != null)
                        reader.Dispose();
                }

                if (!list.Contains((string)global::g.kk.yxx()))
                {
                    cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_SPEC + (string)global::g.kk.actf());
                    cmd.ExecuteNonQuery();
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                System.Exception ex2 = ex;
                throw new System.Exception(ex2.Message);
            }
        }

        private void UpdateConsultHistory(System.Data.SqlClient.SqlCommand cmd)
        {
            try
            {
                cmd.CommandText = ((string)global::g.kk.abqo() + global::w.ac.d + (string)global::g.kk.yqa());
                cmd.ExecuteNonQuery();
                cmd.CommandText = ((string)global::g.kk.actb() + global::w.ac.TBL_CONSULT_HISTORY + (string)global::g.kk.aapp());
                System.Collections.Generic.List<string> list = new System.Collections.Generic.List<string>();
                System.Data.SqlClient.SqlDataReader reader = cmd.ExecuteReader();
                try
                {
                    while (reader.Read())
                    {
                        list.Add(global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.acma()]) + (string)global::g.kk.ypl() + global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.acmb()]) + (string)global::g.kk.ypl() + global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.acmc()]) + (string)global::g.kk.ypl() + global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.actc()]));
                    }
                    reader.Close();
                }
                finally
                {
                    if (reader != null)
                        reader.Dispose();
                }
                System.Collections.Generic.List<string>.Enumerator enumerator = list.GetEnumerator();
                try
                {
                    while (enumerator.MoveNext())
                    {
                        string[] array = Strings.Split((string)enumerator.Current, (string)global::g.kk.ypl(), -1, Microsoft.VisualBasic.CompareMethod.Binary);
                        if (Operators.CompareString(array[0], (string)global::g.kk.actd(), false) == 0 && Operators.CompareString(array[3], (string)global::g.kk.zpu(), false) != 0)
                        {
                            try
                            {
                                cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.TBL_CONSULT_HISTORY + (string)global::g.kk.acte());
                                cmd.ExecuteNonQuery();
                            }
                            catch (System.Exception ex)
                            {
                                ProjectData.SetProjectError(ex);
                                System.Exception ex2 = ex;
                                ProjectData.ClearProjectError();
                            }
                        }
                    }
                }
                finally
                {
                    enumerator.Dispose();
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                System.Exception ex2 = ex;
                throw new System.Exception(ex2.Message);
            }
        }
        private void UpdateSpecAccntPrtSpecCo(System.Data.SqlClient.SqlCommand cmd)
        {
            System.Data.SqlClient.SqlDataReader reader;
            try
            {
                cmd.CommandText = ((string)global::g.kk.abqo() + global::w.ac.y + (string)global::g.kk.yqa());
                cmd.ExecuteNonQuery();
                cmd.CommandText = ((string)global::g.kk.aclz() + global::w.ac.MST_SPEC_ACCNT_PRT_SPEC_CO + (string)global::g.kk.aapp());
                System.Collections.Generic.List<string> list = new System.Collections.Generic.List<string>();
                reader = cmd.ExecuteReader();
                try
                {
                    while (reader.Read())
                    {
                        list.Add(global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.acma()]) + (string)global::g.kk.ypl() + global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.acmb()]) + (string)global::g.kk.ypl() + global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.acmc()]));
                    }
                    reader.Close();
                }
                finally
                {
                    if (reader != null)
                        reader.Dispose();
                }
                System.Collections.Generic.List<string>.Enumerator enumerator = list.GetEnumerator();
                try
                {
                    while (enumerator.MoveNext())
                    {
                        string[] array = Strings.Split((string)enumerator.Current, (string)global::g.kk.ypl(), -1, Microsoft.VisualBasic.CompareMethod.Binary);
                        if (Operators.CompareString(array[0], (string)global::g.kk.aald(), false) == 0 && Operators.CompareString(array[2], (string)global::g.kk.acsf(), false) != 0)
                        {
                            try
                            {
                                cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.MST_SPEC_ACCNT_PRT_SPEC_CO + (string)global::g.kk.acta());
                                cmd.ExecuteNonQuery();
                            }
                            catch (System.Exception ex)
                            {
                                ProjectData.SetProjectError(ex);
                                ProjectData.ClearProjectError();
                            }
                        }
                    }
                }
                finally
                {
                    enumerator.Dispose();
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                System.Exception ex2 = ex;
                throw new System.Exception(ex2.Message);
            }
        }
        private void UpdateDmComment(System.Data.SqlClient.SqlCommand cmd)
        {
            try
            {
                cmd.CommandText = ((string)global::g.kk.abqo() + global::w.ac.y + (string)global::g.kk.yqa());
                cmd.ExecuteNonQuery();
                cmd.CommandText = ((string)global::g.kk.aclz() + global::w.ac.MST_DM_COMMENT + (string)global::g.kk.aapp());
                System.Collections.Generic.List<string> list = new System.Collections.Generic.List<string>();
                System.Data.SqlClient.SqlDataReader reader = cmd.ExecuteReader();
                try
                {
                    while (reader.Read())
                    {
                        list.Add(global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.acma()]) + (string)global::g.kk.ypl() + global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.acmb()]) + (string)global::g.kk.ypl() + global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(reader[(string)global::g.kk.acmc()]));
                    }
                    reader.Close();
                }
                finally
                {
                    if (reader != null)
                        reader.Dispose();
                }
                System.Collections.Generic.List<string>.Enumerator enumerator = list.GetEnumerator();
                try
                {
                    while (enumerator.MoveNext())
                    {
                        string[] array = Strings.Split((string)enumerator.Current, (string)global::g.kk.ypl(), -1, Microsoft.VisualBasic.CompareMethod.Binary);
                        if (Operators.CompareString(array[0], (string)global::g.kk.acsy(), false) == 0 && Operators.CompareString(array[2], (string)global::g.kk.acsf(), false) != 0)
                        {
                            try
                            {
                                cmd.CommandText = ((string)global::g.kk.abqg() + global::w.ac.MST_DM_COMMENT + (string)global::g.kk.acsz());
                                cmd.ExecuteNonQuery();
                            }
                            catch (System.Exception ex)
                            {
                                ProjectData.SetProjectError(ex);
                                ProjectData.ClearProjectError();
                            }
                        }
                    }
                }
                finally
                {
                    enumerator.Dispose();
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                System.Exception ex2 = ex;
                throw new System.Exception(ex2.Message);
            }
        }
    }
}
