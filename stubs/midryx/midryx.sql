-- Tables of the midryx replacement: the key counter of Func.CodSecCNum and the event log of PolizaLog.
CREATE TABLE IF NOT EXISTS midryx_consecutivo (
    producto text PRIMARY KEY,
    ultimo integer NOT NULL
);

CREATE TABLE IF NOT EXISTS midryx_polizalog (
    id serial PRIMARY KEY,
    fecha timestamp NOT NULL DEFAULT now(),
    no text,
    aseguradora integer,
    evento integer,
    tipo integer,
    mensaje text,
    texto text
);
