using System;
using VBZWA = ZaldeLix;
using Microsoft.VisualBasic;

namespace DllEtiquetaZaldelixNet {
    public class ClsEtiquetar {


        public ClsEtiquetar() {
        }


        public string ObtenTexto(ref object MiObjeto) {
            VBZWA.ZaldelixText llMiObjeto = default;
            string ret = null;
            // Throws InvalidCastException unless MiObjeto is a text entity.
            llMiObjeto = (VBZWA.ZaldelixText)MiObjeto;
            ret = llMiObjeto.TextString.Trim();
            return ret;
        }


        public void Limpia_plano(ref object app) {
            VBZWA.ZaldelixApplication llapp = default;
            llapp = (VBZWA.ZaldelixApplication)app;

            VBZWA.ZaldelixSelectionSet MiJuegoSeleccion = default;
            VBZWA.ZaldelixSelectionSet miColJuegosSeleccion = default;
            foreach (VBZWA.ZaldelixSelectionSet miColJuegosSeleccion_loopVariable in llapp.ActiveDocument.SelectionSets) {
                miColJuegosSeleccion = miColJuegosSeleccion_loopVariable;
                llapp.ActiveDocument.SelectionSets.Item(miColJuegosSeleccion.Name).Delete();
            }

            MiJuegoSeleccion = llapp.ActiveDocument.SelectionSets.Add("Todos");
            MiJuegoSeleccion.Select(VBZWA.ZcSelectionSetType.zcSelectionSetAll);
            // Reading Count has no use beyond forcing the set to be evaluated; the value is
            // discarded.
            _ = MiJuegoSeleccion.Count;
            MiJuegoSeleccion.Highlight(false);

            llapp.Update();
        }


        public void activa_plano(ref object app) {
            VBZWA.ZaldelixApplication llapp = default;
            llapp = (VBZWA.ZaldelixApplication)app;

            // Activation and refresh happen only when the current drawing already reports itself
            // active; otherwise nothing is done.
            if ((llapp.ActiveDocument.Active)) {
                llapp.ActiveDocument.Activate();
                llapp.Update();
            }
        }

    }
}
