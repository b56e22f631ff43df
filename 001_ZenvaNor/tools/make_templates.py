#!/usr/bin/env python3
"""Makes the blank template PDFs that the print routines unzip, packed in the archives named *.dll that
FilesDef.UnzipFile opens (AppDir\\AimPFiles\\<archive>, some under AppDir\\CalmeNex\\).

Each PDF is the plainest working form of the template: blank US-letter pages (612 x 792 points; 792 x 612 for
the landscape report stationery NoBorrarLS.pdf), with as many pages as the routines select with CurrentPageNo
or append with AppendPagesFrom. The routines draw every value at fixed coordinates on these pages.

Usage: make_templates.py [output folder]   (default: ../data next to this tools folder)
The output is deterministic (fixed dates), so re-running it gives the same bytes.
"""
import os
import sys
import zipfile

LETTER = (612, 792)
LANDSCAPE = (792, 612)

# archive (relative to the program folder) -> template names inside it
ARCHIVES = {
    "AimPFiles/ImpEsp.dll": ["NoBorrar.pdf", "NoBorrarLS.pdf", "NoBorrar-WLine3.pdf", "NoBorrar-WLine4.pdf",
                             "Multinacional Sinot Form 2019.pdf", "Ley_180-1998.pdf", "Pantalla Vac Enf Explicacion.pdf"],
    "CalmeNex/ImpEsp.dll": ["NoBorrar.pdf", "NoBorrarLS.pdf", "NoBorrar-WLine3.pdf"],
    "CalmeNex/Imp94x21.dll": ["Forma 8879 Emp.pdf"],
    "AimPFiles/ImpVarios.dll": ["Cert-Exencion-499-r-4-2.pdf", "Solicitud-de-Empleo-V2.pdf"],
    "AimPFiles/Imp94x.dll": ["Form-943-X-18-Pag2.pdf", "Form-943-X-18-Pag3.pdf", "Form944SP-X-Inst.pdf"],
    "AimPFiles/Imp94x21.dll": ["Form941PR-21-Jun-Pag1.pdf", "Form941PR-21-Jun-Pag2.pdf", "Form941PR-21-Jun-Pag3.pdf",
                               "Forma944PR-X-2020.pdf", "Forma944PR-X-2020-Inst.pdf"],
    "AimPFiles/Imp94x22.dll": ["Form941PR-22-Jun-Pag1.pdf", "Form941PR-22-Jun-Pag2.pdf", "Form941PR-22-Jun-Pag3.pdf",
                               "Form941PR-22-Mar-Pag1.pdf", "Form941PR-22-Mar-Pag2.pdf", "Form941PR-22-Mar-Pag3.pdf"],
    "AimPFiles/Imp94x23.dll": ["Form941PR-23-Pag1.pdf", "Form941PR-23-Pag2.pdf", "Form941PR-23-Pag3.pdf"],
    "AimPFiles/Imp94x24.dll": ["F943PR-sp-2024-V.pdf", "Form941-24-Pag1.pdf", "Form941-24-Pag2.pdf", "Form941-24-V.pdf",
                               "Forma944sp-2024-P1.pdf", "Forma944sp-2024-P2.pdf"],
    "AimPFiles/Imp94x25.dll": ["F940-2025-V.pdf", "F940PR-2025-P1.pdf", "F940PR-2025-P2.pdf", "F943PR-sp-2025-P1.pdf",
                               "F943PR-sp-2025-V.pdf", "Form941-25-Pag1-ESP.pdf", "Form941-25-Pag1-ING.pdf",
                               "Form941-25-Pag2-ESP.pdf", "Form941-25-Pag2-ING.pdf", "Form941-25-V-ESP.pdf",
                               "Form941-25-V-ING.pdf", "Forma944sp-2025-P1.pdf", "Forma944sp-2025-P2.pdf",
                               "F940PR-2025-Inst.pdf"],
    "AimPFiles/Imp94x26.dll": ["Form941-24-Anejo B-ESP.pdf", "Form941-24-Anejo B-ING.pdf", "Form941-26-Pag1-ESP.pdf",
                               "Form941-26-Pag1-ING.pdf", "Form941-26-Pag2-ESP.pdf", "Form941-26-Pag2-ING.pdf",
                               "Form941-26-V-ESP.pdf", "Form941-26-V-ING.pdf", "Forma 943 EN Page 1 and 2.pdf",
                               "Forma 943 EN V.pdf", "Forma 943 SP Page 1 and 2.pdf", "Forma 943 SP V.pdf",
                               "Forma 943A EN.pdf", "Forma 944 EN Page 1 and 2.pdf", "Forma 944 SP Page 1 and 2.pdf"],
    "AimPFiles/ImpDesInc17.dll": ["Des-Rev0612-P1.pdf"],
    "AimPFiles/ImpFSE22.dll": ["Declaración Nómina-2022-P1.pdf", "Declaración Nómina-2022-P2.pdf"],
    "AimPFiles/ImpForm18.dll": ["499-W2PR-2017-BN-P1.pdf", "499-W2PR-2017-SS-P1.pdf", "F940PR-2017-V.pdf"],
    "AimPFiles/ImpForm19.dll": ["499-W2PR-2018-BN-P1.pdf", "499-W2PR-2018-SS-P1.pdf", "F940PR-2018-V.pdf"],
    "AimPFiles/ImpForm20.dll": ["499-W2PR-2019-BN-P1.pdf", "499-W2PR-2019-SS-P1.pdf", "F940PR-2019-V.pdf",
                                "F940PR-2020-P1.pdf", "F940PR-2020-P2.pdf", "F940PR-2020-V.pdf"],
    "AimPFiles/ImpForm21.dll": ["F940PR-2021-P1.pdf", "F940PR-2021-P2.pdf", "F940PR-2021-V.pdf", "F943PR-2021-Aa.pdf",
                                "F943PR-2021-Ab.pdf"],
    "AimPFiles/ImpForm22.dll": ["F940PR-2022-P1.pdf", "F940PR-2022-P2.pdf", "F940PR-2022-V.pdf"],
    "AimPFiles/ImpForm23.dll": ["F940PR-2023-P1.pdf", "F940PR-2023-P2.pdf", "F940PR-2023-V.pdf", "F943PR-2023-P1.pdf",
                                "F943PR-2023-P2.pdf", "F943PR-2023-P3.pdf"],
    "AimPFiles/ImpForm24.dll": ["F940PR-2024-P1.pdf", "F940PR-2024-P2.pdf", "F940PR-2024-V.pdf", "F943PR-sp-2024-P1.pdf",
                                "Form941PR-X-24-Ins-Cortas.pdf", "Form941PR-X-24-Ins-Regulares.pdf",
                                "Form941PR-X-24-Pag1.pdf", "Form941PR-X-24-Pag2.pdf", "Form941PR-X-24-Pag3.pdf",
                                "Form941PR-X-24-Pag5.pdf"],
    "AimPFiles/ImpForm25.dll": ["Forma943PR-X-2025.pdf", "Forma943PR-X-2025-Inst.pdf", "Forma944PR-X-2025-Inst.pdf",
                                "Forma944PR-X-2025.pdf"],
    "AimPFiles/ImpForm26.dll": ["Forma_941x-sp-OtroProc.pdf", "Forma_941x-sp.pdf", "Instrucciones-i941x-sp.pdf"],
    "AimPFiles/ImpSCho17.dll": ["SegChoferil-2012-P2.pdf", "SegChoferil-2012.pdf"],
    "AimPFiles/ImpSCho19.dll": ["SegChoferil-2020.pdf"],
    "AimPFiles/ImpSS17.dll": ["F499R-1B-P1.pdf", "F499R-1B-P2-Esp.pdf", "F940PR-2016-V.pdf", "Form941PR-17-B.pdf"],
}

# templates with more than one page: the routines select these pages with CurrentPageNo (or append page 2)
PAGES = {
    "Forma 943 EN Page 1 and 2.pdf": 2, "Forma 943 SP Page 1 and 2.pdf": 2,
    "Forma 944 EN Page 1 and 2.pdf": 2, "Forma 944 SP Page 1 and 2.pdf": 2,
    "Forma 943A EN.pdf": 2, "Forma_941x-sp.pdf": 5, "Forma943PR-X-2025.pdf": 5, "Forma944PR-X-2025.pdf": 6,
}

LANDSCAPE_NAMES = {"NoBorrarLS.pdf"}


def blank_pdf(pages, size):
    """A minimal PDF 1.4 file with the given number of blank pages of size (width, height) in points."""
    w, h = size
    objs = ["<< /Type /Catalog /Pages 2 0 R >>"]
    kids = " ".join("%d 0 R" % (3 + i) for i in range(pages))
    objs.append("<< /Type /Pages /Kids [%s] /Count %d >>" % (kids, pages))
    for i in range(pages):
        objs.append("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 %d %d] /Resources << >> >>" % (w, h))
    out = bytearray(b"%PDF-1.4\n%\xe2\xe3\xcf\xd3\n")
    offsets = []
    for n, body in enumerate(objs, 1):
        offsets.append(len(out))
        out += ("%d 0 obj\n%s\nendobj\n" % (n, body)).encode("latin-1")
    xref = len(out)
    out += ("xref\n0 %d\n0000000000 65535 f \n" % (len(objs) + 1)).encode("latin-1")
    for off in offsets:
        out += ("%010d 00000 n \n" % off).encode("latin-1")
    out += ("trailer\n<< /Size %d /Root 1 0 R >>\nstartxref\n%d\n%%%%EOF\n" % (len(objs) + 1, xref)).encode("latin-1")
    return bytes(out)


def main():
    here = os.path.dirname(os.path.abspath(__file__))
    dest = sys.argv[1] if len(sys.argv) > 1 else os.path.join(here, "..", "data")
    for archive, names in sorted(ARCHIVES.items()):
        path = os.path.join(dest, *archive.split("/"))
        os.makedirs(os.path.dirname(path), exist_ok=True)
        with zipfile.ZipFile(path, "w", zipfile.ZIP_DEFLATED) as z:
            for name in names:
                size = LANDSCAPE if name in LANDSCAPE_NAMES else LETTER
                info = zipfile.ZipInfo(name, date_time=(2026, 1, 1, 0, 0, 0))
                info.compress_type = zipfile.ZIP_DEFLATED
                info.external_attr = 0o644 << 16
                z.writestr(info, blank_pdf(PAGES.get(name, 1), size))
        print(path)


if __name__ == "__main__":
    main()
