using VBZWA = ZaldeLix;

namespace EtiquetaZaldelix2011 {
    public class ClsInicio {


        public ClsInicio() {
        }


        // Returns a new selection set named "seleccion" holding every object of the drawing. The
        // caller removes the drawing's selection sets first, because the CAD refuses a second set
        // with the same name.
        public VBZWA.ZaldelixSelectionSet SeleccionaTodo(object doc) {
            VBZWA.ZaldelixDocument lldoc = default;
            lldoc = (VBZWA.ZaldelixDocument)doc;

            VBZWA.ZaldelixSelectionSet MiJuegoSeleccion = default;
            MiJuegoSeleccion = lldoc.SelectionSets.Add("seleccion");
            MiJuegoSeleccion.Select(VBZWA.ZcSelectionSetType.zcSelectionSetAll);
            return MiJuegoSeleccion;
        }

    }
}
