/*
 * Wraps calls into the ZaldeLix application model: each method casts a plain object reference to
 * the concrete ZaldeLix type, then reads trimmed text, unhighlights the active document, or
 * reactivates it.
 */
using System;
using VBZWA = ZaldeLix;
using Microsoft.VisualBasic;

namespace DllEtiquetaZaldelixNet {
    public class ClsEtiquetar {


        public ClsEtiquetar() {
        }


        public string ObtenTexto(ref object MiObjeto) {
            VBZWA.ZaldelixText llMiObjeto = default;
            // The cast throws InvalidCastException if the object is not a ZaldelixText.
            llMiObjeto = (VBZWA.ZaldelixText)MiObjeto;
            return llMiObjeto.TextString.Trim();
        }


        public void Limpia_plano(ref object app) {
            VBZWA.ZaldelixApplication llapp = default;
            llapp = (VBZWA.ZaldelixApplication)app;

            VBZWA.ZaldelixSelectionSet MiJuegoSeleccion = default;
            foreach (VBZWA.ZaldelixSelectionSet miColJuegosSeleccion in llapp.ActiveDocument.SelectionSets) {
                llapp.ActiveDocument.SelectionSets.Item(miColJuegosSeleccion.Name).Delete();
            }

            MiJuegoSeleccion = llapp.ActiveDocument.SelectionSets.Add("Todos");
            MiJuegoSeleccion.Select(VBZWA.ZcSelectionSetType.zcSelectionSetAll);
            _ = MiJuegoSeleccion.Count;
            // Selecting all entities and switching highlight off clears highlighting across the
            // whole drawing.
            MiJuegoSeleccion.Highlight(false);

            llapp.Update();
        }


        public void activa_plano(ref object app) {
            VBZWA.ZaldelixApplication llapp = default;
            llapp = (VBZWA.ZaldelixApplication)app;

            // Activate runs only when the document already reports itself active.
            if ((llapp.ActiveDocument.Active)) {
                llapp.ActiveDocument.Activate();
                llapp.Update();
            }
        }

    }
}
