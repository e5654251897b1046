namespace ET_System
{
    /// <summary>
    /// Enumeraciones compartidas por los formularios.
    /// </summary>
    public static class ET_Enums
    {
        /// <summary>
        /// Tablas de Sys_Tab1 que leen los combos ET_C_CboTab (P_SourceTab): DATA es la 1, los
        /// periodos.
        /// </summary>
        public enum ET_TabData
        {
            DATA = 1
        }
    }
}
