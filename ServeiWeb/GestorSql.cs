using System.Data.SqlClient;
using System.Collections.Generic;
using System.Linq;

namespace ServeiWeb
{
    public class GestorSql
    {
        private readonly Connexio _connexio = new Connexio();
        private SqlCommand _sqlCommand;
        private string _select;

        #region Mètodes SQL
        /// <summary>
        /// Llista els registres de la taula
        /// </summary>
        /// <param name="sTaula">Taula que conté els registres a mostrar</param>
        /// <param name="sCamps">Camps a mostrar en format "Camp1, Camp2"</param>
        /// <param name="sFiltre">(Opcional) Filtre en format "Filtre = valor"</param>
        /// <param name="sOrdre">(Opcional) Camp pel que es realitza el ordenament</param>
        /// <returns>Retorna el DataSet amb els registres seleccionats</returns>
        public System.Data.DataSet ExecutarSql(string sTaula, string sCamps, string sFiltre = "", string sOrdre = "")
        {
            _connexio.ObrirConnexio();

            _select = "Select " + sCamps + " from " + sTaula;
            if (sFiltre != "")
            {
                _select = _select + " Where " + sFiltre;
            }
            if (sOrdre != "")
            {
                _select = _select + " Order by " + sOrdre;
            }

            //Creem un dataAdapter amb la select
            SqlDataAdapter _sqlAdaptador = new SqlDataAdapter(_select, _connexio.ConnexioAct);
            //Creem un dataSet per emmagatzemar les dades
            System.Data.DataSet _ds = new System.Data.DataSet();
            //Emplenem el dataSet amb les dades 
            try
            {
                _sqlAdaptador.Fill(_ds);
            }
            finally
            {
                _connexio.Tancar();
            }

            //Retornem el dataSet amb les dades de la taula
            return _ds;
        }

        /// <summary>
        /// Llista tots els registres que retorna la cerca de la SQL introduïda
        /// </summary>
        /// <param name="select">La cerca SQL</param>
        /// <returns>Retorna un DataSet amb els registres seleccionats</returns>
        public System.Data.DataSet ExecutarSql(string select)
        {
            //Connectem a la BD
            _connexio.ObrirConnexio();

            //Creem un dataAdapter amb la select
            SqlDataAdapter _sqlAdaptador = new SqlDataAdapter(select, _connexio.ConnexioAct);
            //Creem un dataSet per emmagatzemar les dades
            System.Data.DataSet _ds = new System.Data.DataSet();
            //Emplenem el dataSet amb les dades 
            try
            {
                _sqlAdaptador.Fill(_ds);
            }
            finally
            {
                _connexio.Tancar();
            }

            //Retornem el dataSet amb les dades de la taula
            return _ds;
        }

        /// <summary>
        /// Llista els registres que retorna la cerca SQL amb paràmetres
        /// </summary>
        /// <param name="select">La cerca SQL</param>
        /// <param name="parametres">Paràmetres de la cerca</param>
        /// <returns>Retorna un DataSet amb els registres seleccionats</returns>
        public System.Data.DataSet ExecutarSql(string select, params SqlParameter[] parametres)
        {
            _connexio.ObrirConnexio();

            SqlDataAdapter _sqlAdaptador = new SqlDataAdapter(select, _connexio.ConnexioAct);
            _sqlAdaptador.SelectCommand.Parameters.AddRange(parametres);
            System.Data.DataSet _ds = new System.Data.DataSet();
            try
            {
                _sqlAdaptador.Fill(_ds);
            }
            finally
            {
                _connexio.Tancar();
            }

            return _ds;
        }

        /// <summary>
        /// Modifica un registre de la taula
        /// </summary>
        /// <param name="sTaula">Taula a modificar</param>
        /// <param name="sCampsValors">Camps a modificar en format "Camp1=valor1, Camp2=valor2"</param>
        /// <param name="sFiltre">(Opcional) Filtre en format "Filtre = valor"</param>
        public void Modificar(string sTaula, string sCampsValors, string sFiltre = "")
        {
            _connexio.ObrirConnexio();

            if (sFiltre != "")
            {
                sFiltre = " Where " + sFiltre;
            }

            _sqlCommand = new SqlCommand("Update " + sTaula +
                                            " set " + sCampsValors + sFiltre, _connexio.ConnexioAct);
            try
            {
                _sqlCommand.ExecuteNonQuery();
            }
            finally
            {
                _connexio.Tancar();
            }

        }

        /// <summary>
        /// Modifica un registre de la taula amb paràmetres
        /// </summary>
        /// <param name="sTaula">Taula a modificar</param>
        /// <param name="sCampsValors">Camps a modificar en format "Camp1=@param1, Camp2=@param2"</param>
        /// <param name="sFiltre">Filtre en format "Filtre = valor"</param>
        /// <param name="parametres">Paràmetres de la modificació</param>
        public void Modificar(string sTaula, string sCampsValors, string sFiltre, params SqlParameter[] parametres)
        {
            _connexio.ObrirConnexio();

            if (sFiltre != "")
            {
                sFiltre = " Where " + sFiltre;
            }

            _sqlCommand = new SqlCommand("Update " + sTaula +
                                            " set " + sCampsValors + sFiltre, _connexio.ConnexioAct);
            _sqlCommand.Parameters.AddRange(parametres);
            try
            {
                _sqlCommand.ExecuteNonQuery();
            }
            finally
            {
                _connexio.Tancar();
            }
        }

        /// <summary>
        /// Obté el DataReader a partir d'una select
        /// </summary>
        /// <param name="select">La cerca SQL utilitzada</param>
        /// <returns>Retorna el DataReader amb els camps de la select a llegir</returns>
        public SqlDataReader ObtDataReader(string select)
        {
            _connexio.ObrirConnexio();

            SqlCommand _cmd = new SqlCommand(select, _connexio.ConnexioAct);
            SqlDataReader _Reader = _cmd.ExecuteReader(System.Data.CommandBehavior.CloseConnection);
            return _Reader;
        }
        #endregion

    }
}
